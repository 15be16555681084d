Partial Class frmSwitchTask
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItemExpensesTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemAutoRemarks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesRatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesTasksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AssignEmployeesToProjectsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblMinReducedFromTask As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents AutoNoteTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.AutoNoteTableAdapter
    Friend WithEvents EmployeesRatesBindingSource As BindingSource
    Friend WithEvents EmployeesRatesTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesRatesTableAdapter
    Friend WithEvents EmployeesRatesBindingSource1 As BindingSource
    Friend WithEvents AssignEmployeesToProjectsBindingSource As BindingSource
    Friend WithEvents AssignEmployeesToProjectsTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.AssignEmployeesToProjectsTableAdapter
    Friend WithEvents ClientsBindingSource As BindingSource
    Friend WithEvents ContextMenuStripRemarks As ContextMenuStrip
    Friend WithEvents Item1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Item2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Item3ToolStripMenuItem As ToolStripMenuItem
End Class
