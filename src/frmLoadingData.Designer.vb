<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoadingData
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLoadingData))
        Me.PictureBoxStar = New System.Windows.Forms.PictureBox
        Me.lblMessageText = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBoxStar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxStar
        '
        Me.PictureBoxStar.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxStar.Image = CType(resources.GetObject("PictureBoxStar.Image"), System.Drawing.Image)
        Me.PictureBoxStar.Location = New System.Drawing.Point(52, 22)
        Me.PictureBoxStar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBoxStar.Name = "PictureBoxStar"
        Me.PictureBoxStar.Size = New System.Drawing.Size(48, 46)
        Me.PictureBoxStar.TabIndex = 13
        Me.PictureBoxStar.TabStop = False
        '
        'lblMessageText
        '
        Me.lblMessageText.AutoSize = True
        Me.lblMessageText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblMessageText.Location = New System.Drawing.Point(113, 36)
        Me.lblMessageText.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMessageText.Name = "lblMessageText"
        Me.lblMessageText.Size = New System.Drawing.Size(210, 20)
        Me.lblMessageText.TabIndex = 12
        Me.lblMessageText.Text = "Loading data, please wait..."
        '
        'frmLoadingData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.ClientSize = New System.Drawing.Size(459, 94)
        Me.Controls.Add(Me.PictureBoxStar)
        Me.Controls.Add(Me.lblMessageText)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmLoadingData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Loading..."
        CType(Me.PictureBoxStar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBoxStar As System.Windows.Forms.PictureBox
    Friend WithEvents lblMessageText As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
