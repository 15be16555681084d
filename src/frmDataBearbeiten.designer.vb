Partial Class frmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnSaveCurrency As System.Windows.Forms.Button
    Friend WithEvents LinkLabelEditCurrency As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelDeleteCurrency As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBoxDefaultTask As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabelEditPublicTask As System.Windows.Forms.LinkLabel
    Friend WithEvents PanelClients As System.Windows.Forms.Panel
    Friend WithEvents GroupBoxClients As System.Windows.Forms.GroupBox
    Friend WithEvents btnSaveClient As System.Windows.Forms.Button
    Friend WithEvents lblMobileClients As System.Windows.Forms.Label
    Friend WithEvents lblContactPersonClients As System.Windows.Forms.Label
    Friend WithEvents lblClientNameClients As System.Windows.Forms.Label
    Friend WithEvents txtBoxMobileClient As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxContactPersonClient As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxClientName As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabelDeleteClient As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelEditClient As System.Windows.Forms.LinkLabel
    Friend WithEvents lblClients As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents txtBoxTelClient As System.Windows.Forms.TextBox
    Friend WithEvents lblTelClients As System.Windows.Forms.Label
    Friend WithEvents lblEmailClients As System.Windows.Forms.Label
    Friend WithEvents txtBoxEmailClient As System.Windows.Forms.TextBox
    Friend WithEvents lblFaxClients As System.Windows.Forms.Label
    Friend WithEvents txtBoxFaxClient As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxRemarkClient As System.Windows.Forms.TextBox
    Friend WithEvents lblAddressClients As System.Windows.Forms.Label
    Friend WithEvents txtBoxAddressClient As System.Windows.Forms.TextBox
    Friend WithEvents lblRemarkClients As System.Windows.Forms.Label
End Class
