Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ExpensesestimationDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AlertifexceedsexpensesDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ProjectreopenedDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ClientnameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProjectIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelExpenses As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewExpenses As System.Windows.Forms.DataGridView
    Friend WithEvents lblExpenses As System.Windows.Forms.Label
    Friend WithEvents pBoxExpensesIcon As System.Windows.Forms.PictureBox
    Friend WithEvents ExpensesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMinusDayFromActivity As System.Windows.Forms.Button
    Friend WithEvents btnPlusDayFromActivity As System.Windows.Forms.Button
    Friend WithEvents lblHours As System.Windows.Forms.Label
    Friend WithEvents txtBoxTasksTimeSum As System.Windows.Forms.TextBox
    Friend WithEvents lnkNewExpense As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkEditExpense As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkDeleteExpense As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonNew As System.Windows.Forms.ToolStripButton
End Class
