Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetFreeTechnicalSupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkClientReportModeActivity As System.Windows.Forms.CheckBox
    Friend WithEvents lnkEditMinimizedViewActivity As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkEditMinimizedViewExpenses As System.Windows.Forms.LinkLabel
    Friend WithEvents chkClientReportModeExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBoxExpensesClient As System.Windows.Forms.PictureBox
    Friend WithEvents lnkEditMinimizedViewProjects As System.Windows.Forms.LinkLabel
    Friend WithEvents chkMinimizedViewModeProjects As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBoxProjectsMinimized As System.Windows.Forms.PictureBox
    Friend WithEvents ProjectsListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ProjectsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents WeldaLioDbDataSet As MilaTra.WeldaLioDbDataSet
    Friend WithEvents ClientsBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents TodayTasksDispalyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ClientsBindingSource2 As System.Windows.Forms.BindingSource
    Friend WithEvents EmployeesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TasksTypesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ProjectsListBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents ProjectExpensesDisplayBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ClientsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmployeesBindingSource2 As System.Windows.Forms.BindingSource
    Friend WithEvents ExpensesTypesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ProjectsListBindingSource2 As System.Windows.Forms.BindingSource
    Friend WithEvents WeldaLioDbDataSet2 As MilaTra.WeldaLioDbDataSet
    Friend WithEvents ProjectsTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter

End Class
