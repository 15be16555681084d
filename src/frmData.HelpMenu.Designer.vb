Partial Class frmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Employee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HourPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CurrencyName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Project As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaskDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RuleDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RemarkText As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rateID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpTopicsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSesitiveHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckForLatestUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TechnicalSupportPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TroubleshootingPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TaskTypeIDPublicTasks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxReportTypeManagementDefinitions As System.Windows.Forms.ComboBox
    Friend WithEvents LabelReport As System.Windows.Forms.Label
    Friend WithEvents subReportId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents subReportName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents subReportEditedBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents editDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents subReportRemarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelTitleSubReport As System.Windows.Forms.Label
    Friend WithEvents TextBoxReportName As System.Windows.Forms.TextBox
    Friend WithEvents CheckedListBoxTasksSubReports As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBoxEmployeesSubReports As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBoxProjectsSubReports As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBoxExpensesSubReports As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox3 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox4 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label13 As System.Windows.Forms.Label

End Class
