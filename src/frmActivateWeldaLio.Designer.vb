<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActivateWeldaLio
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmActivateWeldaLio))
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnActivate = New System.Windows.Forms.Button
        Me.txtBoxActivationCode = New System.Windows.Forms.TextBox
        Me.lblRunningTask = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.txtBoxApNumber = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(NativeLoader.DecodeText("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(44, 75)
        Me.Label1.Name = NativeLoader.DecodeText("TABhAGIAZQBsADEA")
        Me.Label1.Size = New System.Drawing.Size(388, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = NativeLoader.DecodeText("UABsAGUAYQBlACAAcABhAHMAdABlACAAdABoAGUAIABhAGMAdABpAHYAYQB0AGkAbwBuACAAYwBvAGQAZQAgAGEAbgBkACAAdABoAGUAIABBAFAAIABuAHUAbQBiAGUAcgAgAGEAbgBkACAAYwBsAGkAYwBrACAAJwBBAGMAdABpAHYAYQB0AGUAIQAnAA==")
        '
        'btnActivate
        '
        Me.btnActivate.Location = New System.Drawing.Point(206, 171)
        Me.btnActivate.Name = NativeLoader.DecodeText("YgB0AG4AQQBjAHQAaQB2AGEAdABlAA==")
        Me.btnActivate.Size = New System.Drawing.Size(110, 23)
        Me.btnActivate.TabIndex = 1
        Me.btnActivate.Text = NativeLoader.DecodeText("QQBjAHQAaQB2AGEAdABlACEA")
        Me.btnActivate.UseVisualStyleBackColor = True
        '
        'txtBoxActivationCode
        '
        Me.txtBoxActivationCode.Location = New System.Drawing.Point(46, 129)
        Me.txtBoxActivationCode.Name = NativeLoader.DecodeText("dAB4AHQAQgBvAHgAQQBjAHQAaQB2AGEAdABpAG8AbgBDAG8AZABlAA==")
        Me.txtBoxActivationCode.Size = New System.Drawing.Size(294, 20)
        Me.txtBoxActivationCode.TabIndex = 2
        '
        'lblRunningTask
        '
        Me.lblRunningTask.AutoSize = True
        Me.lblRunningTask.Font = New System.Drawing.Font(NativeLoader.DecodeText("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblRunningTask.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblRunningTask.Location = New System.Drawing.Point(81, 32)
        Me.lblRunningTask.Name = "lblRunningTask"
        Me.lblRunningTask.Size = New System.Drawing.Size(149, 18)
        Me.lblRunningTask.TabIndex = 29
        Me.lblRunningTask.Text = NativeLoader.DecodeText("QQBjAHQAaQB2AGEAdABlACAAVABpAG0AZQBHAHUAYQByAGQALgAuAC4A")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject(NativeLoader.DecodeText("UABpAGMAdAB1AHIAZQBCAG8AeAAxAC4ASQBtAGEAZwBlAA==")), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(46, 23)
        Me.PictureBox1.Name = NativeLoader.DecodeText("UABpAGMAdAB1AHIAZQBCAG8AeAAxAA==")
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 30
        Me.PictureBox1.TabStop = False
        '
        'txtBoxApNumber
        '
        Me.txtBoxApNumber.Location = New System.Drawing.Point(352, 129)
        Me.txtBoxApNumber.Name = "txtBoxApNumber"
        Me.txtBoxApNumber.Size = New System.Drawing.Size(122, 20)
        Me.txtBoxApNumber.TabIndex = 31
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(352, 113)
        Me.Label2.Name = NativeLoader.DecodeText("TABhAGIAZQBsADIA")
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = NativeLoader.DecodeText("QQBQACAATgB1AG0AYgBlAHIAOgA=")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(44, 113)
        Me.Label3.Name = NativeLoader.DecodeText("TABhAGIAZQBsADMA")
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = NativeLoader.DecodeText("QQBjAHQAaQB2AGEAdABpAG8AbgAgAGMAbwBkAGUAOgA=")
        '
        'frmActivateWeldaLio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.ClientSize = New System.Drawing.Size(510, 223)
        Me.Controls.Add(Me.txtBoxActivationCode)
        Me.Controls.Add(Me.txtBoxApNumber)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblRunningTask)
        Me.Controls.Add(Me.btnActivate)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject(""), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = NativeLoader.DecodeText("ZgByAG0AQQBjAHQAaQB2AGEAdABlAFQAaQBtAGUARwB1AGEAcgBkAA==")
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = NativeLoader.DecodeText("QQBjAHQAaQB2AGEAdABlACAAVABpAG0AZQBHAHUAYQByAGQA")
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnActivate As System.Windows.Forms.Button
    Friend WithEvents txtBoxActivationCode As System.Windows.Forms.TextBox
    Friend WithEvents lblRunningTask As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtBoxApNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
