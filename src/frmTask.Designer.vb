Partial Class frmTask
    Inherits System.Windows.Forms.Form

    'UWAGA: następująca procedura jest wymagana przez Projektanta formularzy systemu Windows
    'Możesz to zmodyfikować, używając Projektanta formularzy systemu Windows.  
    'Nie należy modyfikować za pomocą edytora kodu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTask))
        Me.CurrencyLabel = New System.Windows.Forms.Label
        Me.PriceTextBox = New System.Windows.Forms.TextBox
        Me.ToMinuteComboBox = New System.Windows.Forms.ComboBox
        Me.FromMinuteComboBox = New System.Windows.Forms.ComboBox
        Me.DateTimePickerFrom = New System.Windows.Forms.DateTimePicker
        Me.UserNoteRichTextBox = New System.Windows.Forms.RichTextBox
        Me.RemarksContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.EmployeeLinkLabel = New System.Windows.Forms.LinkLabel
        Me.EmployeeNameLabel = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.ToAwayColonLabel = New System.Windows.Forms.Label
        Me.ToHourComboBox = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.FromAwayColonLabel = New System.Windows.Forms.Label
        Me.FromHourComboBox = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SaveTaskButton = New System.Windows.Forms.Button
        Me.SelectTaskLabel = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.EmployeesComboBox = New System.Windows.Forms.ComboBox
        Me.ShowPriceCheckBox = New System.Windows.Forms.CheckBox
        Me.ReducedMinutesLabel = New System.Windows.Forms.Label
        Me.ReducedMinutesTextBox = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ProjectsNamesTextBox = New System.Windows.Forms.TextBox
        Me.TaskDescriptionTextBox = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me._components)
        Me.WeldaLioDbDataSet = New MilaTra.WeldaLioDbDataSet
        Me.EmployeesTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter
        Me.TasksListTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.TasksListTableAdapter
        Me.ProjectsTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter
        Me.ClientsTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.ClientsTableAdapter
        Me.AutoNoteTableAdapter = New MilaTra.WeldaLioDbDataSetTableAdapters.AutoNoteTableAdapter
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WeldaLioDbDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CurrencyLabel
        '
        Me.CurrencyLabel.AutoSize = True
        Me.CurrencyLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CurrencyLabel.Location = New System.Drawing.Point(89, 216)
        Me.CurrencyLabel.Name = NativeLoader.DecodeText("")
        Me.CurrencyLabel.Size = New System.Drawing.Size(49, 13)
        Me.CurrencyLabel.TabIndex = 90
        Me.CurrencyLabel.Text = NativeLoader.DecodeText("")
        Me.CurrencyLabel.Visible = False
        '
        'PriceTextBox
        '
        Me.PriceTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.PriceTextBox.Location = New System.Drawing.Point(51, 213)
        Me.PriceTextBox.Name = NativeLoader.DecodeText("")
        Me.PriceTextBox.Size = New System.Drawing.Size(34, 20)
        Me.PriceTextBox.TabIndex = 3
        Me.PriceTextBox.Visible = False
        '
        'ToMinuteComboBox
        '
        Me.ToMinuteComboBox.FormattingEnabled = True
        Me.ToMinuteComboBox.Items.AddRange(New Object() {NativeLoader.DecodeText("MAAwAA=="), NativeLoader.DecodeText("MAA1AA=="), NativeLoader.DecodeText("MQAwAA=="), NativeLoader.DecodeText("MQA1AA=="), NativeLoader.DecodeText("MgAwAA=="), NativeLoader.DecodeText("MgA1AA=="), NativeLoader.DecodeText("MwAwAA=="), NativeLoader.DecodeText("MwA1AA=="), NativeLoader.DecodeText("NAAwAA=="), NativeLoader.DecodeText("NAA1AA=="), NativeLoader.DecodeText("NQAwAA=="), NativeLoader.DecodeText("NQA1AA==")})
        Me.ToMinuteComboBox.Location = New System.Drawing.Point(135, 325)
        Me.ToMinuteComboBox.MaxDropDownItems = 20
        Me.ToMinuteComboBox.Name = NativeLoader.DecodeText("YwBCAG8AeABUAG8ATQBpAG4AdQB0AGUA")
        Me.ToMinuteComboBox.Size = New System.Drawing.Size(64, 21)
        Me.ToMinuteComboBox.TabIndex = 8
        '
        'FromMinuteComboBox
        '
        Me.FromMinuteComboBox.FormattingEnabled = True
        Me.FromMinuteComboBox.Items.AddRange(New Object() {NativeLoader.DecodeText("MAAwAA=="), NativeLoader.DecodeText("MAA1AA=="), NativeLoader.DecodeText("MQAwAA=="), NativeLoader.DecodeText("MQA1AA=="), NativeLoader.DecodeText("MgAwAA=="), NativeLoader.DecodeText("MgA1AA=="), NativeLoader.DecodeText("MwAwAA=="), NativeLoader.DecodeText("MwA1AA=="), NativeLoader.DecodeText("NAAwAA=="), NativeLoader.DecodeText("NAA1AA=="), NativeLoader.DecodeText("NQAwAA=="), NativeLoader.DecodeText("NQA1AA==")})
        Me.FromMinuteComboBox.Location = New System.Drawing.Point(135, 302)
        Me.FromMinuteComboBox.MaxDropDownItems = 20
        Me.FromMinuteComboBox.Name = NativeLoader.DecodeText("YwBCAG8AeABGAHIAbwBtAE0AaQBuAHUAdABlAA==")
        Me.FromMinuteComboBox.Size = New System.Drawing.Size(64, 21)
        Me.FromMinuteComboBox.TabIndex = 6
        '
        'DateTimePickerFrom
        '
        Me.DateTimePickerFrom.Location = New System.Drawing.Point(30, 276)
        Me.DateTimePickerFrom.Name = NativeLoader.DecodeText("")
        Me.DateTimePickerFrom.Size = New System.Drawing.Size(200, 20)
        Me.DateTimePickerFrom.TabIndex = 4
        Me.DateTimePickerFrom.Value = New Date(2005, 7, 23, 0, 0, 0, 0)
        '
        'UserNoteRichTextBox
        '
        Me.UserNoteRichTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.UserNoteRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UserNoteRichTextBox.ContextMenuStrip = Me.RemarksContextMenu
        Me.UserNoteRichTextBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UserNoteRichTextBox.Location = New System.Drawing.Point(30, 409)
        Me.UserNoteRichTextBox.MaxLength = 255
        Me.UserNoteRichTextBox.Name = NativeLoader.DecodeText("UgBpAGMAaABUAGUAeAB0AEIAbwB4AFUAcwBlAHIATgBvAHQAZQA=")
        Me.UserNoteRichTextBox.Size = New System.Drawing.Size(200, 57)
        Me.UserNoteRichTextBox.TabIndex = 10
        Me.UserNoteRichTextBox.Text = ""
        Me.ToolTip1.SetToolTip(Me.UserNoteRichTextBox, NativeLoader.DecodeText(""))
        '
        'RemarksContextMenu
        '
        Me.RemarksContextMenu.Name = NativeLoader.DecodeText("")
        Me.RemarksContextMenu.ShowImageMargin = False
        Me.RemarksContextMenu.Size = New System.Drawing.Size(36, 4)
        '
        'EmployeeLinkLabel
        '
        Me.EmployeeLinkLabel.AutoSize = True
        Me.EmployeeLinkLabel.LinkColor = System.Drawing.Color.Blue
        Me.EmployeeLinkLabel.Location = New System.Drawing.Point(31, 101)
        Me.EmployeeLinkLabel.Name = NativeLoader.DecodeText("")
        Me.EmployeeLinkLabel.Size = New System.Drawing.Size(56, 13)
        Me.EmployeeLinkLabel.TabIndex = 0
        Me.EmployeeLinkLabel.TabStop = True
        Me.EmployeeLinkLabel.Text = NativeLoader.DecodeText("")
        '
        'EmployeeNameLabel
        '
        Me.EmployeeNameLabel.AutoSize = True
        Me.EmployeeNameLabel.Location = New System.Drawing.Point(92, 101)
        Me.EmployeeNameLabel.Name = NativeLoader.DecodeText("")
        Me.EmployeeNameLabel.Size = New System.Drawing.Size(82, 13)
        Me.EmployeeNameLabel.TabIndex = 82
        Me.EmployeeNameLabel.Text = NativeLoader.DecodeText("")
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(23, 328)
        Me.Label16.Name = NativeLoader.DecodeText("")
        Me.Label16.Size = New System.Drawing.Size(32, 16)
        Me.Label16.TabIndex = 81
        Me.Label16.Text = NativeLoader.DecodeText("VABvADoA")
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ToAwayColonLabel
        '
        Me.ToAwayColonLabel.AutoSize = True
        Me.ToAwayColonLabel.Enabled = False
        Me.ToAwayColonLabel.Font = New System.Drawing.Font(NativeLoader.DecodeText(""), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToAwayColonLabel.Location = New System.Drawing.Point(123, 322)
        Me.ToAwayColonLabel.Name = NativeLoader.DecodeText("")
        Me.ToAwayColonLabel.Size = New System.Drawing.Size(15, 22)
        Me.ToAwayColonLabel.TabIndex = 77
        Me.ToAwayColonLabel.Text = NativeLoader.DecodeText("OgA=")
        '
        'ToHourComboBox
        '
        Me.ToHourComboBox.FormattingEnabled = True
        Me.ToHourComboBox.Items.AddRange(New Object() {NativeLoader.DecodeText("MAAwAA=="), NativeLoader.DecodeText("MAAxAA=="), NativeLoader.DecodeText("MAAyAA=="), NativeLoader.DecodeText("MAAzAA=="), NativeLoader.DecodeText("MAA0AA=="), NativeLoader.DecodeText("MAA1AA=="), NativeLoader.DecodeText("MAA2AA=="), NativeLoader.DecodeText("MAA3AA=="), NativeLoader.DecodeText("MAA4AA=="), NativeLoader.DecodeText("MAA5AA=="), NativeLoader.DecodeText("MQAwAA=="), NativeLoader.DecodeText("MQAxAA=="), NativeLoader.DecodeText("MQAyAA=="), NativeLoader.DecodeText("MQAzAA=="), NativeLoader.DecodeText("MQA0AA=="), NativeLoader.DecodeText("MQA1AA=="), NativeLoader.DecodeText("MQA2AA=="), NativeLoader.DecodeText("MQA3AA=="), NativeLoader.DecodeText("MQA4AA=="), NativeLoader.DecodeText("MQA5AA=="), NativeLoader.DecodeText("MgAwAA=="), NativeLoader.DecodeText("MgAxAA=="), NativeLoader.DecodeText("MgAyAA=="), NativeLoader.DecodeText("MgAzAA==")})
        Me.ToHourComboBox.Location = New System.Drawing.Point(59, 325)
        Me.ToHourComboBox.MaxDropDownItems = 24
        Me.ToHourComboBox.Name = NativeLoader.DecodeText("YwBCAG8AeABUAG8ASABvAHUAcgA=")
        Me.ToHourComboBox.Size = New System.Drawing.Size(64, 21)
        Me.ToHourComboBox.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(19, 305)
        Me.Label9.Name = NativeLoader.DecodeText("")
        Me.Label9.Size = New System.Drawing.Size(36, 20)
        Me.Label9.TabIndex = 74
        Me.Label9.Text = NativeLoader.DecodeText("RgByAG8AbQA6AA==")
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FromAwayColonLabel
        '
        Me.FromAwayColonLabel.AutoSize = True
        Me.FromAwayColonLabel.Enabled = False
        Me.FromAwayColonLabel.Font = New System.Drawing.Font(NativeLoader.DecodeText(""), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromAwayColonLabel.Location = New System.Drawing.Point(123, 299)
        Me.FromAwayColonLabel.Name = NativeLoader.DecodeText("")
        Me.FromAwayColonLabel.Size = New System.Drawing.Size(15, 22)
        Me.FromAwayColonLabel.TabIndex = 73
        Me.FromAwayColonLabel.Text = NativeLoader.DecodeText("OgA=")
        '
        'FromHourComboBox
        '
        Me.FromHourComboBox.FormattingEnabled = True
        Me.FromHourComboBox.Items.AddRange(New Object() {NativeLoader.DecodeText("MAAwAA=="), NativeLoader.DecodeText("MAAxAA=="), NativeLoader.DecodeText("MAAyAA=="), NativeLoader.DecodeText("MAAzAA=="), NativeLoader.DecodeText("MAA0AA=="), NativeLoader.DecodeText("MAA1AA=="), NativeLoader.DecodeText("MAA2AA=="), NativeLoader.DecodeText("MAA3AA=="), NativeLoader.DecodeText("MAA4AA=="), NativeLoader.DecodeText("MAA5AA=="), NativeLoader.DecodeText("MQAwAA=="), NativeLoader.DecodeText("MQAxAA=="), NativeLoader.DecodeText("MQAyAA=="), NativeLoader.DecodeText("MQAzAA=="), NativeLoader.DecodeText("MQA0AA=="), NativeLoader.DecodeText("MQA1AA=="), NativeLoader.DecodeText("MQA2AA=="), NativeLoader.DecodeText("MQA3AA=="), NativeLoader.DecodeText("MQA4AA=="), NativeLoader.DecodeText("MQA5AA=="), NativeLoader.DecodeText("MgAwAA=="), NativeLoader.DecodeText("MgAxAA=="), NativeLoader.DecodeText("MgAyAA=="), NativeLoader.DecodeText("MgAzAA==")})
        Me.FromHourComboBox.Location = New System.Drawing.Point(59, 302)
        Me.FromHourComboBox.MaxDropDownItems = 24
        Me.FromHourComboBox.Name = NativeLoader.DecodeText("YwBCAG8AeABGAHIAbwBtAEgAbwB1AHIA")
        Me.FromHourComboBox.Size = New System.Drawing.Size(64, 21)
        Me.FromHourComboBox.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(NativeLoader.DecodeText("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Label7.Location = New System.Drawing.Point(68, 43)
        Me.Label7.Name = NativeLoader.DecodeText("")
        Me.Label7.Size = New System.Drawing.Size(99, 18)
        Me.Label7.TabIndex = 70
        Me.Label7.Text = NativeLoader.DecodeText("VABhAHMAawAgAGQAZQB0AGEAaQBsAHMALgAuAC4A")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject(NativeLoader.DecodeText("UABpAGMAdAB1AHIAZQBCAG8AeAAxAC4ASQBtAGEAZwBlAA==")), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(31, 35)
        Me.PictureBox1.Name = NativeLoader.DecodeText("UABpAGMAdAB1AHIAZQBCAG8AeAAxAA==")
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 69
        Me.PictureBox1.TabStop = False
        '
        'SaveTaskButton
        '
        Me.SaveTaskButton.Location = New System.Drawing.Point(59, 482)
        Me.SaveTaskButton.Name = NativeLoader.DecodeText("YgB0AG4AUwBhAHYAZQBUAGEAcwBrAA==")
        Me.SaveTaskButton.Size = New System.Drawing.Size(140, 23)
        Me.SaveTaskButton.TabIndex = 11
        Me.SaveTaskButton.Text = NativeLoader.DecodeText("UwBhAHYAZQAgAGEAbgBkACAAQwBsAG8AcwBlAA==")
        '
        'SelectTaskLabel
        '
        Me.SelectTaskLabel.Location = New System.Drawing.Point(30, 129)
        Me.SelectTaskLabel.Name = NativeLoader.DecodeText("")
        Me.SelectTaskLabel.Size = New System.Drawing.Size(100, 16)
        Me.SelectTaskLabel.TabIndex = 67
        Me.SelectTaskLabel.Text = NativeLoader.DecodeText("UAByAG8AagBlAGMAdAAgAG4AYQBtAGUAOgA=")
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(30, 172)
        Me.Label2.Name = NativeLoader.DecodeText("TABhAGIAZQBsADIA")
        Me.Label2.Size = New System.Drawing.Size(116, 16)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = NativeLoader.DecodeText("VABhAHMAawAgAGQAZQBzAGMAcgBpAHAAdABpAG8AbgA6AA==")
        '
        'EmployeesComboBox
        '
        Me.EmployeesComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EmployeesComboBox.FormattingEnabled = True
        Me.EmployeesComboBox.Location = New System.Drawing.Point(88, 98)
        Me.EmployeesComboBox.Name = NativeLoader.DecodeText("")
        Me.EmployeesComboBox.Size = New System.Drawing.Size(142, 21)
        Me.EmployeesComboBox.TabIndex = 86
        Me.EmployeesComboBox.Visible = False
        '
        'ShowPriceCheckBox
        '
        Me.ShowPriceCheckBox.AutoSize = True
        Me.ShowPriceCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShowPriceCheckBox.Location = New System.Drawing.Point(31, 215)
        Me.ShowPriceCheckBox.Name = NativeLoader.DecodeText("YwBoAGsAUwBoAG8AdwBQAHIAaQBjAGUA")
        Me.ShowPriceCheckBox.Size = New System.Drawing.Size(65, 17)
        Me.ShowPriceCheckBox.TabIndex = 89
        Me.ShowPriceCheckBox.Text = NativeLoader.DecodeText("UwBoAG8AdwAgAHAALgA=")
        Me.ToolTip1.SetToolTip(Me.ShowPriceCheckBox, NativeLoader.DecodeText("UwBoAG8AdwAgAHAAcgBpAGMAZQA="))
        '
        'ReducedMinutesLabel
        '
        Me.ReducedMinutesLabel.AutoSize = True
        Me.ReducedMinutesLabel.Location = New System.Drawing.Point(56, 355)
        Me.ReducedMinutesLabel.Name = NativeLoader.DecodeText("")
        Me.ReducedMinutesLabel.Size = New System.Drawing.Size(95, 13)
        Me.ReducedMinutesLabel.TabIndex = 95
        Me.ReducedMinutesLabel.Text = NativeLoader.DecodeText("TQBpAG4AdQB0AGUAcwAgAHQAbwAgAHIAZQBkAHUAYwBlADoA")
        '
        'ReducedMinutesTextBox
        '
        Me.ReducedMinutesTextBox.Location = New System.Drawing.Point(151, 352)
        Me.ReducedMinutesTextBox.Name = NativeLoader.DecodeText("")
        Me.ReducedMinutesTextBox.Size = New System.Drawing.Size(48, 20)
        Me.ReducedMinutesTextBox.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ContextMenuStrip = Me.RemarksContextMenu
        Me.Label1.Location = New System.Drawing.Point(29, 394)
        Me.Label1.Name = NativeLoader.DecodeText("TABhAGIAZQBsADEA")
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 97
        Me.Label1.Text = "Label 'GG'."
        '
        'ProjectsNamesTextBox
        '
        Me.ProjectsNamesTextBox.Location = New System.Drawing.Point(30, 144)
        Me.ProjectsNamesTextBox.Name = NativeLoader.DecodeText("")
        Me.ProjectsNamesTextBox.ReadOnly = True
        Me.ProjectsNamesTextBox.Size = New System.Drawing.Size(200, 20)
        Me.ProjectsNamesTextBox.TabIndex = 1
        Me.ProjectsNamesTextBox.TabStop = False
        '
        'TaskDescriptionTextBox
        '
        Me.TaskDescriptionTextBox.Location = New System.Drawing.Point(30, 186)
        Me.TaskDescriptionTextBox.Name = NativeLoader.DecodeText("")
        Me.TaskDescriptionTextBox.Size = New System.Drawing.Size(200, 20)
        Me.TaskDescriptionTextBox.TabIndex = 2
        '
        'WeldaLioDbDataSet
        '
        Me.WeldaLioDbDataSet.DataSetName = NativeLoader.DecodeText("VABpAG0AZQBHAHUAYQByAGQARABiAEQAYQB0AGEAUwBlAHQA")
        Me.WeldaLioDbDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EmployeesTableAdapter
        '
        Me.EmployeesTableAdapter.ClearBeforeFill = True
        '
        'TasksListTableAdapter
        '
        Me.TasksListTableAdapter.ClearBeforeFill = True
        '
        'ProjectsTableAdapter
        '
        Me.ProjectsTableAdapter.ClearBeforeFill = True
        '
        'ClientsTableAdapter
        '
        Me.ClientsTableAdapter.ClearBeforeFill = True
        '
        'AutoNoteTableAdapter
        '
        Me.AutoNoteTableAdapter.ClearBeforeFill = True
        '
        'frmTask
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(259, 522)
        Me.Controls.Add(Me.ReducedMinutesTextBox)
        Me.Controls.Add(Me.TaskDescriptionTextBox)
        Me.Controls.Add(Me.ProjectsNamesTextBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ReducedMinutesLabel)
        Me.Controls.Add(Me.CurrencyLabel)
        Me.Controls.Add(Me.PriceTextBox)
        Me.Controls.Add(Me.ToMinuteComboBox)
        Me.Controls.Add(Me.FromMinuteComboBox)
        Me.Controls.Add(Me.DateTimePickerFrom)
        Me.Controls.Add(Me.UserNoteRichTextBox)
        Me.Controls.Add(Me.EmployeeLinkLabel)
        Me.Controls.Add(Me.EmployeeNameLabel)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ToAwayColonLabel)
        Me.Controls.Add(Me.ToHourComboBox)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.FromAwayColonLabel)
        Me.Controls.Add(Me.FromHourComboBox)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.SaveTaskButton)
        Me.Controls.Add(Me.SelectTaskLabel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.EmployeesComboBox)
        Me.Controls.Add(Me.ShowPriceCheckBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(265, 546)
        Me.Name = NativeLoader.DecodeText("ZgByAG0AVABhAHMAawA=")
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = NativeLoader.DecodeText("IABUAGEAcwBrACAARABlAHQAYQBpAGwAcwA=")
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WeldaLioDbDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
