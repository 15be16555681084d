Partial Class frmProject
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanelPerHour As System.Windows.Forms.Panel
    Friend WithEvents lblPriceTitle As System.Windows.Forms.Label
    Friend WithEvents txtBoxPricePerHour As System.Windows.Forms.TextBox
    Friend WithEvents txtEstimationTime As System.Windows.Forms.TextBox
    Friend WithEvents cBoxProjectStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblProjectStatusTitle As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblEstimatedProjectTimeTitle As System.Windows.Forms.Label
    Friend WithEvents lblTimeLeftToEstimation As System.Windows.Forms.Label
    Friend WithEvents cBoxBillingType As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTotalTimeUntilNow As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents cBoxCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents txtBoxTimeLeftToEstimation As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblActualNow As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblDeviationFromEstimation As System.Windows.Forms.Label
    Friend WithEvents txtBoxEstimationDeviation As System.Windows.Forms.TextBox
    Friend WithEvents chkAlertExceeds As System.Windows.Forms.CheckBox
    Friend WithEvents cBoxClientName As System.Windows.Forms.ComboBox
    Friend WithEvents lblClientNameTitle As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabelClientsList As System.Windows.Forms.LinkLabel
    Friend WithEvents PanelRetainer As System.Windows.Forms.Panel
    Friend WithEvents lblRetainer As System.Windows.Forms.Label
End Class
