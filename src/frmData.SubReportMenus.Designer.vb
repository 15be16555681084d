Partial Class frmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents ButtonByEmployeesSubReports As System.Windows.Forms.Button
    Friend WithEvents CheckBoxItsSubTask As System.Windows.Forms.CheckBox
    Friend WithEvents ClientNameClients As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContactPersonClients As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStripEmployeesSubReports As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemEmployeesCheckSubReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEmployeesUnCheckSubReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripProjectsSubReports As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemCheckProjectsSubReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemUnCheckProjectsSubReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripTasksSubReports As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemCheckTasksSubReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCheckSubTasksSubReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripSubTasksSubReports As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemCheckSubTasksSubReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemUnCheckSubTasksSubReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripExpensesSubReports As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemCheckExpenses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemUnCheckExpenses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubReportIdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SubReportNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReportTypeIdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LastEditByEmployeeIdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LastEditDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProjectsIdListDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
