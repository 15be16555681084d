Partial Public Class frmBigPopUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds a list that lines up with the items of the project combo box on the expenses tab.
    ''' HandleExpensesSubmit reads the entry at the combo's selected index to get the project key.
    ''' If that list and the combo items fall out of step, the wrong project row is loaded, or the
    ''' lookup throws and the generic error box is shown.
    ''' </summary>
    Private _checkControl As Object
    ''' <summary>
    ''' Set in HandleExpensesSubmit from a column of the selected project row, as a string stored in
    ''' an Object. It is assigned before the status check, so it changes even when that project is
    ''' then refused.
    ''' </summary>
    Friend SavedProjectState As Object
    ''' <summary>
    ''' Holds the price last read from the Projects row for CurrentKey, after the away-tab price box
    ''' was found invalid or empty. LookupRate also returns it as the tab-0 fallback rate when the
    ''' task-type row gives no usable rate.
    ''' </summary>
    Private Price As Single
    ''' <summary>
    ''' Assigned only at the end of HandleExpensesSubmit, after the status check passes. A refused
    ''' project leaves the value from the last accepted one.
    ''' </summary>
    Private _ownerName As Object
    ''' <summary>
    ''' Filled from the selected project row before the status check, so the refusal message can
    ''' name the project.
    ''' </summary>
    Friend _projectName As Object
    ''' <summary>
    ''' Holds the currency string of the project selected on the expenses tab, copied from the same
    ''' column that fills the currency combo box.
    ''' </summary>
    Private _pendingValue As Object

    ''' <summary>
    ''' Refreshes the remarks context menu only for a right click. For any button it then swaps the
    ''' add-note link for the remark box, with the box visible, enabled, bordered and focused. The
    ''' task note label is shown as well.
    ''' </summary>
    Private Sub HandleLinkRightClick2(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            If e.Button = MouseButtons.Right Then
                FillAutoRemarksMenu(Me)
            End If
            ' The box is made visible and enabled before the focus call, because a hidden or
            ' disabled WinForms control cannot take focus.
            SetControlVisible(GetAddNoteAwayLinkLabel(Me), False)
            SetControlVisible(GetUserRemarkAwayRichTextBox(Me), True)
            SetControlEnabled(GetUserRemarkAwayRichTextBox(Me), True)
            SetTextBoxBaseBorderStyle(GetUserRemarkAwayRichTextBox(Me), BorderStyle.FixedSingle)
            FocusControl(GetUserRemarkAwayRichTextBox(Me))
            SetControlVisible(GetTaskNoteLabel(Me), True)
        Catch ex As Exception
            ' Any failure in the swap is reported as a generic error box built from DecodeText. It
            ' is not rethrown.
            MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADQANwApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the check state twice in two separate Ifs, and each branch reads that same state, so
    ''' exactly one of them runs. Unchecked hides the price box and label and puts DecodeText's
    ''' caption on the check box. Checked shows both and blanks the caption.
    ''' </summary>
    Private Sub HandleShowPriceCheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Not IsCheckBoxChecked(GetShowPriceAwayCheckBox(Me)) Then
                SetControlVisible(GetPriceAwayTextBox(Me), False)
                SetButtonBaseText(GetShowPriceAwayCheckBox(Me), NativeLoader.DecodeText("UwBoAG8AdwAgAHAALgA="))
                SetControlVisible(GetPriceAwayLabel(Me), False)
            End If
            If IsCheckBoxChecked(GetShowPriceAwayCheckBox(Me)) Then
                SetControlVisible(GetPriceAwayTextBox(Me), True)
                SetButtonBaseText(GetShowPriceAwayCheckBox(Me), "")
                SetControlVisible(GetPriceAwayLabel(Me), True)
            End If
        Catch ex As Exception
            MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADQAOAApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the shared data form with an empty panel name. Setting TopMost to True and then False
    ''' raises the form above other windows without leaving it pinned on top.
    ''' </summary>
    Private Sub HandleShowFormLinkClick(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            SetControlVisible(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), True)
            SetFormTopMost(GetDataForm(GetSharedResourceValue()), False)
            ShowDataFormPanel(GetDataForm(GetSharedResourceValue()), "")
        Catch ex As Exception
            MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADYAMAApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Hands CurrentKey to the project form and clears its IsActive flag before making it visible.
    ''' The form therefore already carries the key when it appears.
    ''' </summary>
    Private Sub HandleOpenProjectLinkClick(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            CType(GetProjectForm(GetSharedResourceValue()), frmProject).ProjectData = CurrentKey
            CType(GetProjectForm(GetSharedResourceValue()), frmProject).IsActive = False
            SetControlVisible(GetProjectForm(GetSharedResourceValue()), True)
        Catch ex As Exception
            MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADYANAApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the placeholder prompt from the away remark box. The text is blanked only when it
    ''' equals the prompt text from DecodeText exactly, so real user notes are left as they are.
    ''' </summary>
    Private Sub HandleInitialize(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            SetTextBoxBaseBorderStyle(GetUserRemarkAwayRichTextBox(Me), BorderStyle.FixedSingle)
            If GetRichText(GetUserRemarkAwayRichTextBox(Me)) = NativeLoader.DecodeText("VABvACAAYQBkAGQAIABhACAAbgBvAHQAZQAgAGMAbABpAGMAawAgAGgAZQByAGUALgAuAC4A") Then
                SetRichTextBoxText(GetUserRemarkAwayRichTextBox(Me), "")
            End If
        Catch ex As Exception
            MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADQAOQApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the away price box when it is not empty. The CSng result is thrown away and the call
    ''' only tests whether the text converts. On failure the user is warned, and the price and
    ''' currency label are restored from the Projects row for CurrentKey. Example: "abc" throws, the
    ''' box is reset to the stored price, say 12.5, and the label gets that row's currency.
    ''' </summary>
    Private Sub HandlePriceValidation(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If GetTextBoxText(GetPriceAwayTextBox(Me)) <> "" Then
                Try
                    Dim value As Single = CSng(GetTextBoxText(GetPriceAwayTextBox(Me)))
                Catch ex As Exception
                    Dim projectName As String
                    Dim message As String = NativeLoader.DecodeText("VABoAGkAcwAgAGkAcwAgAG4AbwB0ACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABwAHIAaQBjAGUAIABuAHUAbQBiAGUAcgANAAoAUAByAGkAYwBlACAAaQBzACAAYwBoAGEAbgBnAGUAZAAgAGIAYQBjAGsAIAB0AG8AIABkAGUAZgBhAHUAbAB0AC4A")
                    Dim result As MsgBoxResult
                    Dim row As DataRow
                    Dim style As MsgBoxStyle = MsgBoxStyle.Exclamation
                    Dim title As String = NativeLoader.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABQAHIAaQBjAGUAIABOAHUAbQBiAGUAcgA=")
                    result = MsgBox(message, style, title)
                    ' This lookup runs inside the inner Catch. A missing row, or a DBNull in the
                    ' currency or price column, throws here, and the outer Catch turns that into
                    ' the generic error box.
                    row = FindDataRow(GetRows(GetProjects(GetWeldaLioDbDataSet1(Me))), CurrentKey)
                    ' Despite the variable name, this is the row's currency column, and it becomes
                    ' the text of the price label.
                    projectName = CStr(row(WeldaLioDbDataSet1.Projects.CurrencyColumn))
                    Price = CSng(row(WeldaLioDbDataSet1.Projects.PriceColumn))
                    ' CStr formats the Single with the current culture, which is the same culture
                    ' CSng uses when it parses the text back.
                    SetTextBoxText(GetPriceAwayTextBox(Me), CStr(Price))
                    SetLabelText(GetPriceAwayLabel(Me), projectName)
                    SetControlForeColor(GetPriceAwayLabel(Me), Color.Black)
                End Try
            End If
            ' After a restore the box is no longer empty, so only text that was empty from the
            ' start disables the add-task button. A valid price never re-enables the button here.
            If GetTextBoxText(GetPriceAwayTextBox(Me)) = "" Then
                SetControlEnabled(GetAddTaskAwayButton(Me), False)
            End If
        Catch ex As Exception
            MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADUAMAApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when the away price box is empty. It treats empty as an invalid price: it warns,
    ''' reloads price and currency from the project row for CurrentKey, and keeps the add-task
    ''' button disabled both before and after the reload. Non-empty text passes through untouched.
    ''' </summary>
    Private Sub HandlePriceSave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim projectName As String
        Dim message As String
        Dim row As DataRow
        Dim style As MsgBoxStyle
        Dim title As String
        Dim result As MsgBoxResult
        Try
            If GetTextBoxText(GetPriceAwayTextBox(Me)) = "" Then
                SetControlEnabled(GetAddTaskAwayButton(Me), False)
                message = NativeLoader.DecodeText("VABoAGkAcwAgAGkAcwAgAG4AbwB0ACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABwAHIAaQBjAGUAIABuAHUAbQBiAGUAcgANAAoAUAByAGkAYwBlACAAaQBzACAAYwBoAGEAbgBnAGUAZAAgAGIAYQBjAGsAIAB0AG8AIABkAGUAZgBhAHUAbAB0AC4A")
                style = MsgBoxStyle.Exclamation
                title = NativeLoader.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABQAHIAaQBjAGUAIABOAHUAbQBiAGUAcgA=")
                result = MsgBox(message, style, title)
                row = FindDataRow(GetRows(GetProjects(GetWeldaLioDbDataSet1(Me))), CurrentKey)
                projectName = CStr(row(WeldaLioDbDataSet1.Projects.CurrencyColumn))
                Price = CSng(row(WeldaLioDbDataSet1.Projects.PriceColumn))
                SetTextBoxText(GetPriceAwayTextBox(Me), CStr(Price))
                SetLabelText(GetPriceAwayLabel(Me), projectName)
                SetControlForeColor(GetPriceAwayLabel(Me), Color.Black)
                SetControlEnabled(GetAddTaskAwayButton(Me), False)
            End If
        Catch ex As Exception
            MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADUAMQApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Tests the reduced-minutes text with CInt and warns on failure, but leaves the bad text in
    ''' the box. Empty text is skipped entirely. CInt accepts decimals and rounds them, so "2.5"
    ''' passes as 2 while "abc" fails.
    ''' </summary>
    Private Sub HandleNumberValidation(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If GetTextBoxText(GetReducedMinutesTextBox(Me)) <> "" Then
                Try
                    Dim minutes As Integer = CInt(GetTextBoxText(GetReducedMinutesTextBox(Me)))
                Catch ex As Exception
                    Dim message As String = NativeLoader.DecodeText("VABoAGkAcwAgAGkAcwAgAG4AbwB0ACAAYQAgAGwAZQBnAGkAdABpAG0AYQB0AGUAIABtAGkAbgB1AHQAZQBzACAAbgB1AG0AYgBlAHIADQAKAFAAbABlAGEAcwBlACAAdAB5AHAAZQAgAGEAIABuAGUAdwAgAG4AdQBtAGIAZQByAC4A")
                    Dim result As MsgBoxResult
                    Dim style As MsgBoxStyle = MsgBoxStyle.Exclamation
                    Dim title As String = NativeLoader.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABOAHUAbQBiAGUAcgA=")
                    result = MsgBox(message, style, title)
                End Try
            End If
        Catch ex As Exception
            MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADUAMgApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike HandleNumberValidation, this also fires on empty text, because CInt("") throws. Any
    ''' text that does not convert, including an empty box, is replaced with the default from
    ''' DecodeText.
    ''' </summary>
    Private Sub HandleCountReset(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim minutes As Integer = CInt(GetTextBoxText(GetReducedMinutesTextBox(Me)))
        Catch ex As Exception
            SetTextBoxText(GetReducedMinutesTextBox(Me), NativeLoader.DecodeText("MAA="))
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the pop-up's tables only while IsEnabled is true; otherwise the event is ignored.
    ''' </summary>
    Private Sub HandleEditModeCheck(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsEnabled Then
                ReloadPopUpTables(Me)
            End If
        Catch ex As Exception
            MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADUAMwApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the project combo's current text into its tooltip, so the tooltip shows whatever was
    ''' selected when this handler last ran.
    ''' </summary>
    Private Sub HandleProjectListToolTip(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            SetToolTipText(GetToolTip1(Me), GetProjectListExpensesTabComboBox(Me), GetComboText(GetProjectListExpensesTabComboBox(Me)))
        Catch ex As Exception
            MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADUANAApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when a project is selected on the expenses tab. It resets every expense entry
    ''' control and loads the project row through the key at the same index in _checkControl. It
    ''' shows the project's currency locked, then reads the status, name and another field from the
    ''' row. A project whose status matches the refused values is rejected with a message, and the
    ''' method exits before _ownerName is set.
    ''' </summary>
    Private Sub HandleExpensesSubmit(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim statusLabel As String
        Dim status As String
        Dim projectKey As String
        Dim row As DataRow
        Dim message As String
        Dim style As MsgBoxStyle
        Dim title As String
        Dim result As MsgBoxResult
        Try
            If GetComboSelectedIndex(GetProjectListExpensesTabComboBox(Me)) >= 0 Then
                FillExpenseTypes(Me)
                ' The expense list is enabled only when the project text is non-empty. Nothing in
                ' this method disables it again.
                If GetComboText(GetProjectListExpensesTabComboBox(Me)) <> "" Then
                    SetControlEnabled(GetExpensesListExpensesTabComboBox(Me), True)
                End If
                SetComboText(GetExpensesListExpensesTabComboBox(Me), "")
                SetControlVisible(GetAddNoteExpensesLinkLabel(Me), False)
                SetControlVisible(GetNoteExpensesLabel(Me), False)
                projectKey = CStr(GetListItem(_checkControl, GetComboSelectedIndex(GetProjectListExpensesTabComboBox(Me))))
                row = FindDataRow(GetRows(GetProjects(GetWeldaLioDbDataSet1(Me))), projectKey)
                ' The currency combo box is filled from the project and then disabled, so the user
                ' sees the currency but cannot change it for this project's expenses.
                SetComboText(GetCurrencyComboBox(Me), CStr(row(WeldaLioDbDataSet1.Projects.CurrencyColumn)))
                _pendingValue = CStr(row(WeldaLioDbDataSet1.Projects.CurrencyColumn))
                SetLabelText(GetCurrencyExpenseTotalLabel(Me), GetComboText(GetCurrencyComboBox(Me)))
                SetControlVisible(GetCurrencyComboBox(Me), True)
                SetControlVisible(GetCurrencyExpenseTotalLabel(Me), True)
                SetControlEnabled(GetCurrencyComboBox(Me), False)
                SetControlEnabled(GetCurrencyExpenseTotalLabel(Me), False)
                SetComboText(GetExpensesListExpensesTabComboBox(Me), "")
                SetTextBoxText(GetPriceExpenseTextBox(Me), "")
                SetTextBoxText(GetUnitsExpenseTextBox(Me), "")
                SetTextBoxText(GetTotalExpenseTextBox(Me), "")
                SetRichTextBoxText(GetUserRemarkExpensesRichTextBox(Me), "")
                SetControlVisible(GetUserRemarkExpensesRichTextBox(Me), False)
                SetControlEnabled(GetUserRemarkExpensesRichTextBox(Me), False)
                SetRichTextBoxText(GetRemarkExpensesRichTextBox(Me), "")
                SetControlVisible(GetRemarkExpensesRichTextBox(Me), False)
                SetControlEnabled(GetRemarkExpensesRichTextBox(Me), False)
                SetTextBoxText(GetSupplierExpenseTextBox(Me), "")
                SetControlEnabled(GetSupplierExpenseTextBox(Me), False)
                ' Columns are read by the names from DecodeText. CStr on a DBNull field throws,
                ' which ends in the generic error box with the expense controls already cleared.
                status = CStr(row(NativeLoader.DecodeText("UwB0AGEAdAB1AHMA")))
                _projectName = CStr(row(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA==")))
                SavedProjectState = CStr(row(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABJAEQA")))
                ' statusLabel is the status name offered in the message: empty when the project
                ' has no status, and otherwise the fixed text from DecodeText.
                statusLabel = ""
                If status = "" Then
                    statusLabel = ""
                Else
                    statusLabel = NativeLoader.DecodeText("TwBwAGUAbgA=")
                End If
                ' Refuses the project when its status equals the text from DecodeText or is empty.
                ' The message embeds the project name, its status and statusLabel. Exit Sub leaves
                ' the controls cleared and _ownerName unchanged.
                If status = NativeLoader.DecodeText("TgBvAHQAIABzAHQAYQByAHQAZQBkAA==") Or status = "" Or status = "" Then
                    message = NativeLoader.DecodeText("VABoAGUAIABzAHQAYQB0AHUAcwAgAG8AZgAgACcA") & CStr(_projectName) & NativeLoader.DecodeText("JwAgAHAAcgBvAGoAZQBjAHQAIABpAHMAIAAnAA==") & status & NativeLoader.DecodeText("JwAsACAAaABlAG4AYwBlACAAaQB0ACAAdwBpAGwAbAAgAG4AbwB0ACAAYQBjAGMAZQBwAHQAIABuAGUAdwAgAGUAeABwAGUAbgBzAGUAcwAuAA0ACgBZAG8AdQAgAGMAYQBuACAAYwBoAGEAbgBnAGUAIABpAHQAcwAgAHMAdABhAHQAdQBzACAAdABvACAAJwA=") & statusLabel & NativeLoader.DecodeText("JwAgAGkAbgAgAHQAaABlACAAcAByAG8AagBlAGMAdABzACAAbABpAHMAdAAgAGEAbgBkACAAdABoAGUAbgAgAHQAcgB5ACAAYQBnAGEAaQBuAC4ADQAKAA==")
                    style = MsgBoxStyle.Exclamation
                    title = NativeLoader.DecodeText("QwBhAG4AbgBvAHQAIABBAGQAZAAgAEUAeABwAGUAbgBzAGUAcwAgAFQAbwAgAFAAcgBvAGoAZQBjAHQA")
                    result = MsgBox(message, style, title)
                    Exit Sub
                End If
                ' Reached only for an accepted project, so _ownerName always belongs to the last
                ' project that passed the status check.
                _ownerName = CStr(row(NativeLoader.DecodeText("UAByAG8AagBlAGMAdABNAGEAbgBhAGcAZQByAA==")))
            End If
        Catch ex As Exception
            MessageBox.Show(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADUANQApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

End Class
