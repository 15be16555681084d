Partial Class frmProject
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItemPublicTasks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCurrencies As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemClients As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEmployees As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemApplicationSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemExpensesReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemProjectsList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemExpenses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cBoxProjectManager As System.Windows.Forms.ComboBox
    Friend WithEvents lblProjectManager As System.Windows.Forms.Label
    Friend WithEvents EmployeesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmployeesTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter
    Friend WithEvents AutoRemarksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProjectsGroupsBindingSource As System.Windows.Forms.BindingSource
End Class
