<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegister
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegister))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtBoxFirstName = New System.Windows.Forms.TextBox()
        Me.txtBoxLastName = New System.Windows.Forms.TextBox()
        Me.txtBoxEmail = New System.Windows.Forms.TextBox()
        Me.txtOccupation = New System.Windows.Forms.TextBox()
        Me.txtBoxOrderNumber = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtBoxSerialCode = New System.Windows.Forms.TextBox()
        Me.btnSendEmail = New System.Windows.Forms.Button()
        Me.chkOffersFromZentavan = New System.Windows.Forms.CheckBox()
        Me.chkContactFromPartners = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtBoxCountry = New System.Windows.Forms.TextBox()
        Me.txtBoxRemarks = New System.Windows.Forms.TextBox()
        Me.lblRemarks = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtBoxVersion = New System.Windows.Forms.TextBox()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.txtBoxReTypedEmail = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtBoxComputerName = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblRunningTask = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(35, 123)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "First name: *"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(35, 149)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Last name: *"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(35, 253)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Order number: *"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(35, 202)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Email: *"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(35, 279)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Occupation:"
        '
        'txtBoxFirstName
        '
        Me.txtBoxFirstName.Location = New System.Drawing.Point(132, 120)
        Me.txtBoxFirstName.Name = "txtBoxFirstName"
        Me.txtBoxFirstName.Size = New System.Drawing.Size(299, 20)
        Me.txtBoxFirstName.TabIndex = 0
        '
        'txtBoxLastName
        '
        Me.txtBoxLastName.Location = New System.Drawing.Point(132, 146)
        Me.txtBoxLastName.Name = "txtBoxLastName"
        Me.txtBoxLastName.Size = New System.Drawing.Size(299, 20)
        Me.txtBoxLastName.TabIndex = 2
        '
        'txtBoxEmail
        '
        Me.txtBoxEmail.Location = New System.Drawing.Point(132, 198)
        Me.txtBoxEmail.Name = "txtBoxEmail"
        Me.txtBoxEmail.Size = New System.Drawing.Size(299, 20)
        Me.txtBoxEmail.TabIndex = 4
        '
        'txtOccupation
        '
        Me.txtOccupation.Location = New System.Drawing.Point(132, 276)
        Me.txtOccupation.Name = "txtOccupation"
        Me.txtOccupation.Size = New System.Drawing.Size(299, 20)
        Me.txtOccupation.TabIndex = 7
        '
        'txtBoxOrderNumber
        '
        Me.txtBoxOrderNumber.Location = New System.Drawing.Point(132, 250)
        Me.txtBoxOrderNumber.Name = "txtBoxOrderNumber"
        Me.txtBoxOrderNumber.Size = New System.Drawing.Size(299, 20)
        Me.txtBoxOrderNumber.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(35, 432)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Serial code: *"
        '
        'txtBoxSerialCode
        '
        Me.txtBoxSerialCode.Location = New System.Drawing.Point(132, 429)
        Me.txtBoxSerialCode.Name = "txtBoxSerialCode"
        Me.txtBoxSerialCode.ReadOnly = True
        Me.txtBoxSerialCode.Size = New System.Drawing.Size(300, 20)
        Me.txtBoxSerialCode.TabIndex = 12
        '
        'btnSendEmail
        '
        Me.btnSendEmail.Location = New System.Drawing.Point(522, 481)
        Me.btnSendEmail.Name = "btnSendEmail"
        Me.btnSendEmail.Size = New System.Drawing.Size(100, 23)
        Me.btnSendEmail.TabIndex = 11
        Me.btnSendEmail.Text = "Next"
        Me.btnSendEmail.UseVisualStyleBackColor = True
        '
        'chkOffersFromZentavan
        '
        Me.chkOffersFromZentavan.AutoSize = True
        Me.chkOffersFromZentavan.Checked = True
        Me.chkOffersFromZentavan.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOffersFromZentavan.Location = New System.Drawing.Point(39, 368)
        Me.chkOffersFromZentavan.Name = "chkOffersFromZentavan"
        Me.chkOffersFromZentavan.Size = New System.Drawing.Size(479, 17)
        Me.chkOffersFromZentavan.TabIndex = 9
        Me.chkOffersFromZentavan.Text = "Send me emails from Zentavan with information about upgrades, special offers and o" & _
            "ther products."
        Me.chkOffersFromZentavan.UseVisualStyleBackColor = True
        '
        'chkContactFromPartners
        '
        Me.chkContactFromPartners.AutoSize = True
        Me.chkContactFromPartners.Location = New System.Drawing.Point(39, 392)
        Me.chkContactFromPartners.Name = "chkContactFromPartners"
        Me.chkContactFromPartners.Size = New System.Drawing.Size(432, 17)
        Me.chkContactFromPartners.TabIndex = 10
        Me.chkContactFromPartners.Text = "Send me emails from Zentavan's business partners, with information about special " & _
            "offers."
        Me.chkContactFromPartners.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(437, 279)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "(optional)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(35, 175)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 13)
        Me.Label13.TabIndex = 42
        Me.Label13.Text = "Country: *"
        '
        'txtBoxCountry
        '
        Me.txtBoxCountry.Location = New System.Drawing.Point(132, 172)
        Me.txtBoxCountry.Name = "txtBoxCountry"
        Me.txtBoxCountry.Size = New System.Drawing.Size(299, 20)
        Me.txtBoxCountry.TabIndex = 3
        '
        'txtBoxRemarks
        '
        Me.txtBoxRemarks.Location = New System.Drawing.Point(132, 302)
        Me.txtBoxRemarks.Multiline = True
        Me.txtBoxRemarks.Name = "txtBoxRemarks"
        Me.txtBoxRemarks.Size = New System.Drawing.Size(299, 36)
        Me.txtBoxRemarks.TabIndex = 8
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.Location = New System.Drawing.Point(35, 305)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(52, 13)
        Me.lblRemarks.TabIndex = 45
        Me.lblRemarks.Text = "Remarks:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(437, 302)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 13)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "(optional)"
        '
        'txtBoxVersion
        '
        Me.txtBoxVersion.Location = New System.Drawing.Point(132, 481)
        Me.txtBoxVersion.Name = "txtBoxVersion"
        Me.txtBoxVersion.ReadOnly = True
        Me.txtBoxVersion.Size = New System.Drawing.Size(300, 20)
        Me.txtBoxVersion.TabIndex = 13
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Location = New System.Drawing.Point(35, 484)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(52, 13)
        Me.lblVersion.TabIndex = 49
        Me.lblVersion.Text = "Version: *"
        '
        'txtBoxReTypedEmail
        '
        Me.txtBoxReTypedEmail.Location = New System.Drawing.Point(132, 224)
        Me.txtBoxReTypedEmail.Name = "txtBoxReTypedEmail"
        Me.txtBoxReTypedEmail.Size = New System.Drawing.Size(299, 20)
        Me.txtBoxReTypedEmail.TabIndex = 5
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(35, 227)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(82, 13)
        Me.Label15.TabIndex = 47
        Me.Label15.Text = "Re-type Email: *"
        '
        'txtBoxComputerName
        '
        Me.txtBoxComputerName.Location = New System.Drawing.Point(132, 455)
        Me.txtBoxComputerName.Name = "txtBoxComputerName"
        Me.txtBoxComputerName.ReadOnly = True
        Me.txtBoxComputerName.Size = New System.Drawing.Size(300, 20)
        Me.txtBoxComputerName.TabIndex = 50
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(35, 458)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(91, 13)
        Me.Label16.TabIndex = 51
        Me.Label16.Text = "Computer name: *"
        '
        'lblRunningTask
        '
        Me.lblRunningTask.AutoSize = True
        Me.lblRunningTask.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblRunningTask.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblRunningTask.Location = New System.Drawing.Point(86, 27)
        Me.lblRunningTask.Name = "lblRunningTask"
        Me.lblRunningTask.Size = New System.Drawing.Size(153, 18)
        Me.lblRunningTask.TabIndex = 52
        Me.lblRunningTask.Text = "Register WeldaLio..."
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(35, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(444, 30)
        Me.Label17.TabIndex = 53
        Me.Label17.Text = "The following information is needed to provide you with a permanent license key." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fill the form and then click " & _
            "the 'Send Email' button."
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(453, 18)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(34, 34)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 55
        Me.PictureBox2.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkGray
        Me.Label3.Location = New System.Drawing.Point(548, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 20)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "Software"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkGray
        Me.Label18.Location = New System.Drawing.Point(629, 38)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(7, 6)
        Me.Label18.TabIndex = 58
        Me.Label18.Text = "D"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DarkGray
        Me.Label19.Location = New System.Drawing.Point(629, 32)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(6, 6)
        Me.Label19.TabIndex = 57
        Me.Label19.Text = "T"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DarkGray
        Me.Label20.Location = New System.Drawing.Point(629, 25)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(6, 6)
        Me.Label20.TabIndex = 56
        Me.Label20.Text = "L"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.InactiveCaption
        Me.Label21.Location = New System.Drawing.Point(482, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(71, 20)
        Me.Label21.TabIndex = 54
        Me.Label21.Text = "Zentavan"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(45, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(39, 39)
        Me.PictureBox1.TabIndex = 60
        Me.PictureBox1.TabStop = False
        '
        'frmRegister
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(645, 538)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lblRunningTask)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtBoxComputerName)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.txtBoxVersion)
        Me.Controls.Add(Me.txtBoxReTypedEmail)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblRemarks)
        Me.Controls.Add(Me.txtBoxRemarks)
        Me.Controls.Add(Me.txtBoxCountry)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.chkContactFromPartners)
        Me.Controls.Add(Me.chkOffersFromZentavan)
        Me.Controls.Add(Me.btnSendEmail)
        Me.Controls.Add(Me.txtBoxSerialCode)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtBoxOrderNumber)
        Me.Controls.Add(Me.txtOccupation)
        Me.Controls.Add(Me.txtBoxEmail)
        Me.Controls.Add(Me.txtBoxLastName)
        Me.Controls.Add(Me.txtBoxFirstName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegister"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Register WeldaLio"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtBoxFirstName As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxLastName As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtOccupation As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxOrderNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtBoxSerialCode As System.Windows.Forms.TextBox
    Friend WithEvents btnSendEmail As System.Windows.Forms.Button
    Friend WithEvents chkOffersFromZentavan As System.Windows.Forms.CheckBox
    Friend WithEvents chkContactFromPartners As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtBoxCountry As System.Windows.Forms.TextBox
    Friend WithEvents txtBoxRemarks As System.Windows.Forms.TextBox
    Friend WithEvents lblRemarks As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtBoxVersion As System.Windows.Forms.TextBox
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents txtBoxReTypedEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtBoxComputerName As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblRunningTask As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
