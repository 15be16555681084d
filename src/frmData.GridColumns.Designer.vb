Partial Class frmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents EmployeesRatesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AssignEmployeesToProjectsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmployeesRatesBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents SubTaskIndication As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaskPrivateTasks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaskRatePrivateTasks2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CurrencyPrivateTasks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProjectNamePrivateTasks2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaskTypeIDPrivateTasks2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProjectIDPrivateTasks2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RemarkPrivateTasks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyCellsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyCellsWithHeadersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
