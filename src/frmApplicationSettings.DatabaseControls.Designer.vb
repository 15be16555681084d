Partial Class frmApplicationSettings
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblBackupDirectory As System.Windows.Forms.Label
    Friend WithEvents btnBrowseBackupDirectory As System.Windows.Forms.Button
    Friend WithEvents txtBoxBackupsDirectory As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseForDatabase As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBoxDataBasePath As System.Windows.Forms.TextBox
    Friend WithEvents DbATPageBreak1 As dbAutoTrack.DataReports.dbATPageBreak
    Friend WithEvents cBoxRemindToReportAfter As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cBoxAutoSaveTaskMinutes As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxAskIfToStopAfter As System.Windows.Forms.ComboBox
    Friend WithEvents cBoxAskIfToSaveTaskIfShorter As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblAutoSaveTask As System.Windows.Forms.Label
    Friend WithEvents lblEndTaskIdleTime As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cBoxVerificationDialogInterval As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVerificationPopup As System.Windows.Forms.ComboBox
    Friend WithEvents lblVerifyProjectAndTask As System.Windows.Forms.Label
    Friend WithEvents lblTimeToDisplayDialog As System.Windows.Forms.Label
    Friend WithEvents lblStrongVerification As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
