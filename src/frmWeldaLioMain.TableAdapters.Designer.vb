Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TodayTasksTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.TodayTasksDisplayTableAdapter
    Friend WithEvents ProjectsExpensesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ProjectsExpensesTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsExpensesTableAdapter
    Friend WithEvents ProjectExpensesDisplayTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.ProjectExpensesDisplayTableAdapter
    Friend WithEvents EmployeesTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter
    Friend WithEvents TasksTypesTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.TasksTypesTableAdapter
    Friend WithEvents TasksListTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.TasksListTableAdapter
    Friend WithEvents ClientsTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.ClientsTableAdapter
    Friend WithEvents ProjectsListTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsListTableAdapter
    Friend WithEvents ExpensesTypesTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.ExpensesTypesTableAdapter
#Region "WeldaLioMenu"
    Friend WithEvents ContextMenuStripGeneral As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemApplicationSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemNewProject As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPrivateTasks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPublicTasks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCurrencies As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemClients As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEmployees As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemRealTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemActivityReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
#End Region
End Class
