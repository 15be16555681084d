Partial Class frmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents TasksTypesDisplayTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.TasksTypesDisplayTableAdapter
    Friend WithEvents ProjectsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TasksListDisplayTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.TasksListDisplayTableAdapter
    Friend WithEvents TasksListTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.TasksListTableAdapter
    Friend WithEvents CurrencyTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.CurrencyTableAdapter
    Friend WithEvents ExpensesTypesTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.ExpensesTypesTableAdapter
    Friend WithEvents EmployeesTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter
    Friend WithEvents EmployeesBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents CurrencyBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents ClientsTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.ClientsTableAdapter
    Friend WithEvents ProjectsTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter
    Friend WithEvents ProjectsExpensesTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsExpensesTableAdapter
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SupplierDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RemarkDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimerOpcaityDataDefinitions As System.Windows.Forms.Timer
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FileSystemWatcherDataWindowMdb As System.IO.FileSystemWatcher
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemRealTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemActivityReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemNewProject As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemApplicationSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
End Class
