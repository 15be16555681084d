Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents AssignEmployeesToProjectsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesTasksToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TasksListBetweenDatesTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.TasksListBetweenDatesTableAdapter
    Friend WithEvents EmployeeNameExpenses As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProjectNameExpenses As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalPriceExpenses As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpenseIDExpenses As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItemActivity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyCellsToolStripMenuItemActivity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyCellsWithHeadersToolStripMenuItemActivity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItemExpenses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyCellsToolStripMenuItemExpenses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyCellsWithHeadersToolStripMenuItemExpenses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItemProjects As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyCellsToolStripMenuItemProjects As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyCellsWithHeadersToolStripMenuItemProjects As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelTotalActivity As System.Windows.Forms.Panel
    Friend WithEvents LabelNoTotalActivity As System.Windows.Forms.Label
End Class
