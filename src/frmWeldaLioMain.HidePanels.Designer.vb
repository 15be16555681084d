Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBoxHighlightExpensesProjectsExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHighlightWeekendsProjectsExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHideShowColumnsProjectsExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents PanelExpensesReportsList As System.Windows.Forms.Panel
    Friend WithEvents TimerFocusExpenses As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStripExpensesWithDisabled As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemSelectAllExpensesDisabled As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemCopyCellsExpensesDisabled As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCopyHeadersExpensesDisabled As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelEmptyPanelActivity As System.Windows.Forms.Panel
    Friend WithEvents PanelHideActivity As System.Windows.Forms.Panel
    Friend WithEvents LabelProcessingPleaseWaitActivity As System.Windows.Forms.Label
    Friend WithEvents PanelHideExpenses As System.Windows.Forms.Panel
    Friend WithEvents PanelEmptyPanelExpenses As System.Windows.Forms.Panel
    Friend WithEvents LabelProcessingPleaseWaitExpenses As System.Windows.Forms.Label
    Friend WithEvents TimerHideMessages As System.Windows.Forms.Timer
    Friend WithEvents ButtonChangeHeightActivityPanel As System.Windows.Forms.Button
    Friend WithEvents ButtonResizeExpensesReports As System.Windows.Forms.Button
End Class
