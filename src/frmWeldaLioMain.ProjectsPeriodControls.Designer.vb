Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents cBoxProjectsStatusProjects As System.Windows.Forms.ComboBox
    Friend WithEvents cBoxPeriodProjects As System.Windows.Forms.ComboBox
    Friend WithEvents btnPeriodProjectsMinus As System.Windows.Forms.Button
    Friend WithEvents btnPeriodProjectsPlus As System.Windows.Forms.Button
    Friend WithEvents btnMinusDayFromProjects As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LinkNewProject As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkShowEditProject As System.Windows.Forms.LinkLabel
End Class
