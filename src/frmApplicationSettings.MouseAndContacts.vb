Partial Public Class frmApplicationSettings
    Inherits System.Windows.Forms.Form

#Region " User Interface "

    Private Sub HandleUnusedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Right-button handler that pops up the form's context menu near the pointer. The other
    ''' splitter mouse handlers below repeat this same body, so any change to the placement math has
    ''' to be made in each of them.
    ''' </summary>
    Private Sub OnSplitterMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim PT As Point
        ' Only the right button opens the menu; left, middle and no-button events do nothing.
        If GetMouseButton(e) = Windows.Forms.MouseButtons.Right Then
            PT = GetMousePosition()
            ' Shifts the menu left by two thirds of its width so the pointer sits over its right
            ' third. With the pointer at X 500 and a menu 150 wide, 150 / 3 * 2 = 100 and the left
            ' edge lands at 400. A width of 100 gives 66.67, which RoundValue and CInt turn into a
            ' whole pixel count.
            SetControlLeft(GetContextMenuStrip(Me), PT.X - CInt(RoundValue(GetControlWidth(GetContextMenuStrip(Me)) / 3 * 2)))
            ' Puts the menu's bottom edge at the pointer so it opens upward: pointer Y 300 and
            ' height 90 give a top of 210.
            SetControlTop(GetContextMenuStrip(Me), PT.Y - GetControlHeight(GetContextMenuStrip(Me)))
            ' The position is set before the menu is made visible, so the menu appears at the
            ' computed spot.
            SetDropDownVisible(GetContextMenuStrip(Me), True)
        End If
    End Sub

    ''' <summary>
    ''' Opens the project form.
    ''' </summary>
    Private Sub ToolStripMenuItemNewProject_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' IsActive is set before the form is shown, so code that runs while it becomes visible
        ' already sees it set.
        CType(GetProjectForm(GetFormsCollection()), frmProject).IsActive = True
        SetControlVisible(GetProjectForm(GetFormsCollection()), True)
        ' Turning TopMost on and then straight off brings the project form in front of other
        ' windows without leaving it pinned above them.
        SetFormTopMost(GetProjectForm(GetFormsCollection()), True)
        SetFormTopMost(GetProjectForm(GetFormsCollection()), False)
    End Sub

    ''' <summary>
    ''' Same placement as OnSplitterMouseDown, repeated on each move while the right button is held.
    ''' </summary>
    Private Sub OnSplitterMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim PT As Point
        If GetMouseButton(e) = Windows.Forms.MouseButtons.Right Then
            PT = GetMousePosition()
            SetControlLeft(GetContextMenuStrip(Me), PT.X - CInt(RoundValue(GetControlWidth(GetContextMenuStrip(Me)) / 3 * 2)))
            SetControlTop(GetContextMenuStrip(Me), PT.Y - GetControlHeight(GetContextMenuStrip(Me)))
            SetDropDownVisible(GetContextMenuStrip(Me), True)
        End If
    End Sub

    ''' <summary>
    ''' Same right-button placement, run when the button is released.
    ''' </summary>
    Private Sub OnSplitterMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim PT As Point
        If GetMouseButton(e) = Windows.Forms.MouseButtons.Right Then
            PT = GetMousePosition()
            SetControlLeft(GetContextMenuStrip(Me), PT.X - CInt(RoundValue(GetControlWidth(GetContextMenuStrip(Me)) / 3 * 2)))
            SetControlTop(GetContextMenuStrip(Me), PT.Y - GetControlHeight(GetContextMenuStrip(Me)))
            SetDropDownVisible(GetContextMenuStrip(Me), True)
        End If
    End Sub

    Private Sub OnSplitterMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim PT As Point
        If GetMouseButton(e) = Windows.Forms.MouseButtons.Right Then
            PT = GetMousePosition()
            SetControlLeft(GetContextMenuStrip(Me), PT.X - CInt(RoundValue(GetControlWidth(GetContextMenuStrip(Me)) / 3 * 2)))
            SetControlTop(GetContextMenuStrip(Me), PT.Y - GetControlHeight(GetContextMenuStrip(Me)))
            SetDropDownVisible(GetContextMenuStrip(Me), True)
        End If
    End Sub

    Private Sub OnSplitterMouseHover(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim PT As Point
        If GetMouseButton(e) = Windows.Forms.MouseButtons.Right Then
            PT = GetMousePosition()
            SetControlLeft(GetContextMenuStrip(Me), PT.X - CInt(RoundValue(GetControlWidth(GetContextMenuStrip(Me)) / 3 * 2)))
            SetControlTop(GetContextMenuStrip(Me), PT.Y - GetControlHeight(GetContextMenuStrip(Me)))
            SetDropDownVisible(GetContextMenuStrip(Me), True)
        End If
    End Sub

    ''' <summary>
    ''' Same right-button placement, run on a click.
    ''' </summary>
    Private Sub OnSplitterMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim PT As Point
        If GetMouseButton(e) = Windows.Forms.MouseButtons.Right Then
            PT = GetMousePosition()
            SetControlLeft(GetContextMenuStrip(Me), PT.X - CInt(RoundValue(GetControlWidth(GetContextMenuStrip(Me)) / 3 * 2)))
            SetControlTop(GetContextMenuStrip(Me), PT.Y - GetControlHeight(GetContextMenuStrip(Me)))
            SetDropDownVisible(GetContextMenuStrip(Me), True)
        End If
    End Sub

    ''' <summary>
    ''' Same placement, run on wheel events that arrive with the right button held.
    ''' </summary>
    Private Sub OnSplitterMouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim PT As Point
        If GetMouseButton(e) = Windows.Forms.MouseButtons.Right Then
            PT = GetMousePosition()
            SetControlLeft(GetContextMenuStrip(Me), PT.X - CInt(RoundValue(GetControlWidth(GetContextMenuStrip(Me)) / 3 * 2)))
            SetControlTop(GetContextMenuStrip(Me), PT.Y - GetControlHeight(GetContextMenuStrip(Me)))
            SetDropDownVisible(GetContextMenuStrip(Me), True)
        End If
    End Sub

    Private Sub OnSplitterDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim PT As Point
        If GetMouseButton(e) = Windows.Forms.MouseButtons.Right Then
            PT = GetMousePosition()
            SetControlLeft(GetContextMenuStrip(Me), PT.X - CInt(RoundValue(GetControlWidth(GetContextMenuStrip(Me)) / 3 * 2)))
            SetControlTop(GetContextMenuStrip(Me), PT.Y - GetControlHeight(GetContextMenuStrip(Me)))
            SetDropDownVisible(GetContextMenuStrip(Me), True)
        End If
    End Sub

    Private Sub OnSplitterMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim PT As Point
        If GetMouseButton(e) = Windows.Forms.MouseButtons.Right Then
            PT = GetMousePosition()
            SetControlLeft(GetContextMenuStrip(Me), PT.X - CInt(RoundValue(GetControlWidth(GetContextMenuStrip(Me)) / 3 * 2)))
            SetControlTop(GetContextMenuStrip(Me), PT.Y - GetControlHeight(GetContextMenuStrip(Me)))
            SetDropDownVisible(GetContextMenuStrip(Me), True)
        End If
    End Sub

    Private Sub OnSplitterMouseLeaveRegion(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim PT As Point
        If GetMouseButton(e) = Windows.Forms.MouseButtons.Right Then
            PT = GetMousePosition()
            SetControlLeft(GetContextMenuStrip(Me), PT.X - CInt(RoundValue(GetControlWidth(GetContextMenuStrip(Me)) / 3 * 2)))
            SetControlTop(GetContextMenuStrip(Me), PT.Y - GetControlHeight(GetContextMenuStrip(Me)))
            SetDropDownVisible(GetContextMenuStrip(Me), True)
        End If
    End Sub

#End Region

#Region " Settings Management "

    ''' <summary>
    ''' Copies the telephone text into the main form on every change, keystroke by keystroke, so the
    ''' main form's value always matches the box without a separate save step.
    ''' </summary>
    Private Sub txtBoxTel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(GetMainForm(GetFormsCollection()), frmMain).ObjectValue13 = _
        ReadTextBoxText(GetTelTextBox(Me))
    End Sub

    ''' <summary>
    ''' Same live copy for the fax box, into ObjectValue14.
    ''' </summary>
    Private Sub txtBoxFax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(GetMainForm(GetFormsCollection()), frmMain).ObjectValue14 = _
        ReadTextBoxText(GetFaxTextBox(Me))
    End Sub

    ''' <summary>
    ''' Same live copy for the e-mail box, into ObjectValue15.
    ''' </summary>
    Private Sub txtBoxEmail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(GetMainForm(GetFormsCollection()), frmMain).ObjectValue15 = _
        ReadTextBoxText(GetEmailTextBox(Me))
    End Sub

    ''' <summary>
    ''' Same live copy for the contact person box, into ObjectValue8.
    ''' </summary>
    Private Sub txtBoxContactPerson_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(GetMainForm(GetFormsCollection()), frmMain).ObjectValue8 = _
        ReadTextBoxText(GetContactPersonTextBox(Me))
    End Sub

    ''' <summary>
    ''' Same live copy for the cellular box, into ObjectValue17.
    ''' </summary>
    Private Sub txtBoxCellular_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(GetMainForm(GetFormsCollection()), frmMain).ObjectValue17 = _
        ReadTextBoxText(GetCellularTextBox(Me))
    End Sub

    ''' <summary>
    ''' Lets the user pick a logo file, and keeps the pick only if it passes the file-name check
    ''' after the dialog closes.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim SelectedFile As String
        Dim Message As String
        Dim Style As MsgBoxStyle
        Dim Title As String
        Dim Result As MsgBoxResult

        Try
            ' When the logo box differs from the compared text, the dialog starts in the directory
            ' that the box names. Otherwise the second branch resets the starting directory.
            If CompareStrings(ReadTextBoxText(GetLogoFilePathTextBox(Me)), "", False) <> 0 Then
                SetFileDialogFilter(GetOpenFileDialog(Me), "")
                SetFileDialogInitialDirectory(GetOpenFileDialog(Me), ReadTextBoxText(GetLogoFilePathTextBox(Me)))
                ' Clearing FileName keeps an earlier pick from showing as the default choice.
                SetFileDialogFileName(GetOpenFileDialog(Me), Nothing)
                ShowCommonDialog(GetOpenFileDialog(Me))
            ElseIf CompareStrings(ReadTextBoxText(GetLogoFilePathTextBox(Me)), "", False) = 0 Then
                SetFileDialogInitialDirectory(GetOpenFileDialog(Me), ReadTextBoxText(GetLogoFilePathTextBox(Me)))
                SetFileDialogFilter(GetOpenFileDialog(Me), "")
                SetFileDialogInitialDirectory(GetOpenFileDialog(Me), "")
                SetFileDialogFileName(GetOpenFileDialog(Me), Nothing)
                ShowCommonDialog(GetOpenFileDialog(Me))
            End If
        Catch ex As Exception
            ' If preparing the dialog throws, the dialog is reset and shown anyway, so the user
            ' still gets to choose a file. A failure while showing it from inside this Catch is
            ' not caught.
            SetFileDialogFilter(GetOpenFileDialog(Me), "")
            SetFileDialogFileName(GetOpenFileDialog(Me), Nothing)
            ShowCommonDialog(GetOpenFileDialog(Me))
        End Try

        ' Read after the dialog closes. After a Cancel this is whatever FileName the dialog still
        ' holds, so the checks below see that value too.
        SelectedFile = CStr(GetSelectedFileName(GetOpenFileDialog(Me)))

        ' The chosen name is tested against a set of endings, and a match stores it as the logo
        ' path.
        If StringEndsWith(SelectedFile, "") Or StringEndsWith(SelectedFile, "") Or StringEndsWith(SelectedFile, "") Or StringEndsWith(SelectedFile, "") Or _
           StringEndsWith(SelectedFile, "") Or StringEndsWith(SelectedFile, "") Or StringEndsWith(SelectedFile, "") Or StringEndsWith(SelectedFile, "") Then
            WriteTextBoxText(GetLogoFilePathTextBox(Me), GetSelectedFileName(GetOpenFileDialog(Me)))
        ElseIf Not (CompareStrings(GetSelectedFileName(GetOpenFileDialog(Me)), "", False) = 0) And _
               Not (CompareStrings(GetSelectedFileName(GetOpenFileDialog(Me)), "", False) = 0) Then
            ' Any other pick gets an exclamation-style message box, and the logo path box is
            ' overwritten so a rejected file is not kept there.
            Message = ""
            Style = MsgBoxStyle.Exclamation
            Title = ""
            Result = ShowVbMessage(Message, Style, Title)
            WriteTextBoxText(GetLogoFilePathTextBox(Me), "")
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the check box into the main form's FlagValue12: True when checked, False otherwise.
    ''' </summary>
    Private Sub chkAddPrintedBy_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsCheckBoxChecked(GetAddPrintedByCheckBox(Me)) Then
            CType(GetMainForm(GetFormsCollection()), frmMain).FlagValue12 = True
        Else
            CType(GetMainForm(GetFormsCollection()), frmMain).FlagValue12 = False
        End If
    End Sub

#End Region

End Class
