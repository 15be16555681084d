Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBoxHighlightWorkDaysEmployeesHours As System.Windows.Forms.CheckBox
    Friend WithEvents LabelHoursDailyAverageEmployeesHours As System.Windows.Forms.Label
    Friend WithEvents CheckBoxHighlightLessThanEmployeesHours As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHighlightMoreThanEmployeesHours As System.Windows.Forms.CheckBox
    Friend WithEvents TimerHideOrangeInCombos As System.Windows.Forms.Timer
    Friend WithEvents LabelNoTaskTaskListGrid As System.Windows.Forms.Label
    Friend WithEvents LabelNoActivityEmployeeHours As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStripEmployeeHoursTable As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemNewEmployeesHours As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEditEmployeesHours As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemDeleteEmployeesHours As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemSelectAllEmployeesHours As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemCopyCellsEmployeesHours As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCopyWithHeadersEmployeesHours As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItemTopMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItemTopMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItemTopMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItemTopMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyCellsToolStripMenuItemTopMenu As System.Windows.Forms.ToolStripMenuItem
End Class
