#Region "Imports Directives"

Imports System
Imports Microsoft.Win32

Imports System.Data.OleDb

Imports Microsoft.VisualBasic

#End Region

Partial Public Class frmApplicationSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pushes the checkbox into FlagValue9 on the main form, then rebuilds the three tab lists of
    ''' the big pop-up form. Each rebuild sits between a read and a write-back of that tab's combo
    ''' box text, so the box shows the same text afterwards as it did before the rows were reloaded.
    ''' </summary>
    Private Sub chkShowOpenProjectsInRealTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim awayText As String
        Dim expensesText As String
        Dim projectText As String

        ' IsCheckBoxChecked is also True for an Indeterminate box, so that state sets the flag as
        ' well.
        CType(GetMainForm(GetFormsCollection()), frmMain).FlagValue9 = IsCheckBoxChecked(GetShowOpenProjectsCheckBox(Me))

        projectText = CStr(GetComboBoxText(GetProjectTabComboBox(GetBigPopUpForm(GetFormsCollection()))))
        InvokeLoadPopUpRows(GetBigPopUpForm(GetFormsCollection()))
        SetComboBoxText(GetProjectTabComboBox(GetBigPopUpForm(GetFormsCollection())), projectText)

        awayText = CStr(GetComboBoxText(GetAwayTabComboBox(GetBigPopUpForm(GetFormsCollection()))))
        InvokeLoadAlternateRows(GetBigPopUpForm(GetFormsCollection()))
        SetComboBoxText(GetAwayTabComboBox(GetBigPopUpForm(GetFormsCollection())), awayText)

        expensesText = CStr(GetComboBoxText(GetExpensesTabComboBox(GetBigPopUpForm(GetFormsCollection()))))
        InvokeCheckRowMatches(GetBigPopUpForm(GetFormsCollection()))
        SetComboBoxText(GetExpensesTabComboBox(GetBigPopUpForm(GetFormsCollection())), expensesText)
    End Sub

    ''' <summary>
    ''' Rewrites the backups directory as the database path plus a fixed suffix, but only when
    ''' _dataCleared is already True. The flag is set True after every change, so only a change that
    ''' arrives while it is False leaves the backups box alone. Once either path box has had focus,
    ''' every later change rewrites it.
    ''' </summary>
    Private Sub txtBoxDataBasePath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _dataCleared Then
            WriteTextBoxText(GetBackupsDirectoryTextBox(Me), ConcatStrings(ReadTextBoxText(GetDataBasePathTextBox(Me)), NativeLoader.DecodeText("XABCAGEAYwBrAHUAcABfAEQAYgA=")))
        End If
        _dataCleared = True
    End Sub

    ''' <summary>
    ''' Leaving the database path box runs the relocation check. The call goes through the
    ''' InvokeConfirmBackupRelocation wrapper, which casts Me back to this form.
    ''' </summary>
    Private Sub txtBoxDataBasePath_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InvokeConfirmBackupRelocation(Me)
    End Sub

    ''' <summary>
    ''' Offers to reset the backups directory when it does not sit under the database path. The
    ''' check cuts the last 10 characters off the backups path and compares the rest with the
    ''' database path in Binary mode, so a difference in case alone counts as a mismatch. For
    ''' example, a 30-character backups path keeps its first 20 characters for the comparison. A
    ''' path under 10 characters prompts without comparing, because OrElse stops before a negative
    ''' start index is passed on.
    ''' </summary>
    Private Sub ConfirmBackupRelocation()
        Dim message As String
        Dim result As MsgBoxResult
        Dim style As MsgBoxStyle
        Dim title As String

        If GetStringLength(ReadTextBoxText(GetBackupsDirectoryTextBox(Me))) < 10 OrElse CompareStrings(RemoveStringRange(ReadTextBoxText(GetBackupsDirectoryTextBox(Me)), GetStringLength(ReadTextBoxText(GetBackupsDirectoryTextBox(Me))) - 10, 10), ReadTextBoxText(GetDataBasePathTextBox(Me)), False) <> 0 Then
            message = NativeLoader.DecodeText("SQB0ACAAaQBzACAAaABpAGcAaABsAHkAIAByAGUAYwBvAG0AbQBlAG4AZABlAGQAIAB0AG8AIABsAG8AYwBhAHQAZQAgAHQAaABlACAAYgBhAGMAawB1AHAAcwAgAGQAaQByAGUAYwB0AG8AcgB5ACAAaQBuAHMAaQBkAGUAIAB0AGgAZQAgAGQAYQB0AGEAYgBhAHMAZQAgAGQAaQByAGUAYwB0AG8AcgB5ACwADQAKAEUAUwBQAEUAQwBJAEEATABMAFkAIABpAGYAIABUAGkAbQBlAEcAdQBhAHIAZAAgAGkAcwAgAHUAcwBlAGQAIABvAG4AIABhACAAbgBlAHQAdwBvAHIAawAuAA0ACgANAAoARABvACAAeQBvAHUAIAB3AGEAbgB0ACAAVABpAG0AZQBHAHUAYQByAGQAIAB0AG8AIABzAGUAdAAgAHQAaABlACAAcgBlAGMAbwBtAG0AZQBuAGQAZQBkACAAcABhAHQAaAAgAG4AbwB3AD8A")
            style = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question
            title = NativeLoader.DecodeText("QgBhAGMAawB1AHAAcwAgAEQAaQByAGUAYwB0AG8AcgB5ACAAUABhAHQAaAAgAFIAZQBjAG8AbQBtAGUAbgBkAGEAdABpAG8AbgA=")
            result = ShowVbMessage(message, style, title)

            ' Only Yes changes anything. The backups box gets the database path plus the same
            ' suffix used in txtBoxDataBasePath_TextChanged, and that text is copied to ConfigData
            ' on the main form, which LoadSettings reads back into this box.
            If result = MsgBoxResult.Yes Then
                WriteTextBoxText(GetBackupsDirectoryTextBox(Me), ConcatStrings(ReadTextBoxText(GetDataBasePathTextBox(Me)), NativeLoader.DecodeText("XABCAGEAYwBrAHUAcABfAEQAYgA=")))
                CType(GetMainForm(GetFormsCollection()), frmMain).ConfigData = ReadTextBoxText(GetBackupsDirectoryTextBox(Me))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focusing the path box sets the flag, so the next text change rewrites the backups directory.
    ''' </summary>
    Private Sub txtBoxDataBasePath_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _dataCleared = True
    End Sub

    ''' <summary>
    ''' Sets menu visibility from the main form's ObjectValue3, which is matched case-sensitively
    ''' against three DecodeText results in turn. The first match shows eight menu items and a
    ''' separator. The second hides only the employees item. The third hides the same eight items
    ''' but leaves the separator as it was. Any other value changes nothing, so the items keep
    ''' whatever visibility they already had.
    ''' </summary>
    Private Sub ApplyMenuPermissions()
        If CompareStrings(CType(GetMainForm(GetFormsCollection()), frmMain).ObjectValue3, NativeLoader.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA="), False) = 0 Then
            SetToolStripItemVisible(GetProjectsListToolStripMenuItem(Me), True)
            SetToolStripItemVisible(GetNewProjectToolStripMenuItem(Me), True)
            SetToolStripItemVisible(GetToolStripSeparator4(Me), True)
            SetToolStripItemVisible(GetPrivateTasksToolStripMenuItem(Me), True)
            SetToolStripItemVisible(GetPublicTasksToolStripMenuItem(Me), True)
            SetToolStripItemVisible(GetCurrenciesToolStripMenuItem(Me), True)
            SetToolStripItemVisible(GetClientsToolStripMenuItem(Me), True)
            SetToolStripItemVisible(GetEmployeesToolStripMenuItem(Me), True)
            SetToolStripItemVisible(GetExpensesTypesToolStripMenuItem(Me), True)

        ElseIf CompareStrings(CType(GetMainForm(GetFormsCollection()), frmMain).ObjectValue3, NativeLoader.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA"), False) = 0 Then
            SetToolStripItemVisible(GetEmployeesToolStripMenuItem(Me), False)

        ElseIf CompareStrings(CType(GetMainForm(GetFormsCollection()), frmMain).ObjectValue3, NativeLoader.DecodeText(""), False) = 0 Then
            SetToolStripItemVisible(GetProjectsListToolStripMenuItem(Me), False)
            SetToolStripItemVisible(GetNewProjectToolStripMenuItem(Me), False)
            SetToolStripItemVisible(GetPrivateTasksToolStripMenuItem(Me), False)
            SetToolStripItemVisible(GetPublicTasksToolStripMenuItem(Me), False)
            SetToolStripItemVisible(GetCurrenciesToolStripMenuItem(Me), False)
            SetToolStripItemVisible(GetClientsToolStripMenuItem(Me), False)
            SetToolStripItemVisible(GetEmployeesToolStripMenuItem(Me), False)
            SetToolStripItemVisible(GetExpensesTypesToolStripMenuItem(Me), False)
        End If
    End Sub

    Private Sub chkMonthlyReminder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' CBool of a CheckState gives True for Checked (1) and for Indeterminate (2), and False
        ' only for Unchecked (0).
        CType(GetMainForm(GetFormsCollection()), frmMain).FlagValue23 = CBool(GetCheckBoxState(GetMonthlyReminderCheckBox(Me)))
    End Sub

    ''' <summary>
    ''' Mirrors the checkbox into FadeEnabled on the main form; LoadSettings reads the same property
    ''' back into this box.
    ''' </summary>
    Private Sub chkUseFadeAffect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsCheckBoxChecked(GetUseFadeEffectCheckBox(Me)) Then
            CType(GetMainForm(GetFormsCollection()), frmMain).FadeEnabled = True
        Else
            CType(GetMainForm(GetFormsCollection()), frmMain).FadeEnabled = False
        End If
    End Sub

#Region "Backup keys"

    ''' <summary>
    ''' Runs WriteSettingsExport on a fresh IOfunctions, then reports the save. An exception from
    ''' the export leaves this handler before the message box, so the message appears only after the
    ''' export returned normally.
    ''' </summary>
    Private Sub SaveActivationKeys(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim message As String
        Dim ioFunctions As WeldaLio.IOfunctions
        Dim style As MsgBoxStyle
        Dim title As String
        Dim result As MsgBoxResult

        ioFunctions = New WeldaLio.IOfunctions()
        InvokeFunctionStop(ioFunctions)
        message = NativeLoader.DecodeText("QQBjAHQAaQB2AGEAdABpAG8AbgBzACAAawBlAHkAcwAgAHcAZQByAGUAIABzAGEAdgBlAGQALgA=")
        style = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.Information
        title = NativeLoader.DecodeText("SwBlAHkAcwAgAFMAYQB2AGUAZAA=")
        result = ShowVbMessage(message, style, title)
    End Sub

#End Region

    ''' <summary>
    ''' Brings the data form forward by making it visible, then setting TopMost and clearing it at
    ''' once, which raises it without keeping it pinned above other windows. The tasks-types panel
    ''' is hidden before ShowPanel picks a panel by the name passed in. The three handlers below
    ''' repeat these steps with a different name.
    ''' </summary>
    Private Sub EmployeesListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetDataForm(GetFormsCollection()), True)
        SetFormTopMost(GetDataForm(GetFormsCollection()), True)
        SetFormTopMost(GetDataForm(GetFormsCollection()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetFormsCollection())), False)
        ShowDataPanel(GetDataForm(GetFormsCollection()), NativeLoader.DecodeText(""))
    End Sub

    Private Sub EmployeesRatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetDataForm(GetFormsCollection()), True)
        SetFormTopMost(GetDataForm(GetFormsCollection()), True)
        SetFormTopMost(GetDataForm(GetFormsCollection()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetFormsCollection())), False)
        ShowDataPanel(GetDataForm(GetFormsCollection()), NativeLoader.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFIAYQB0AGUAcwA="))
    End Sub

    Private Sub AssignEmployeesToProjectsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetDataForm(GetFormsCollection()), True)
        SetFormTopMost(GetDataForm(GetFormsCollection()), True)
        SetFormTopMost(GetDataForm(GetFormsCollection()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetFormsCollection())), False)
        ShowDataPanel(GetDataForm(GetFormsCollection()), NativeLoader.DecodeText("UABhAG4AZQBsAEUAbQBwAGwAbwB5AGUAZQBzAFQAbwBQAHIAbwBqAGUAYwB0AHMA"))
    End Sub

    Private Sub EmployeesTasksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlVisible(GetDataForm(GetFormsCollection()), True)
        SetFormTopMost(GetDataForm(GetFormsCollection()), True)
        SetFormTopMost(GetDataForm(GetFormsCollection()), False)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetFormsCollection())), False)
        ShowDataPanel(GetDataForm(GetFormsCollection()), NativeLoader.DecodeText(""))
    End Sub

    Private Sub OnNoOpEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class

#Region "End Namespace"
#End Region
