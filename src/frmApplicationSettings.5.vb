Partial Public Class frmApplicationSettings
    Inherits System.Windows.Forms.Form

#Region " User Interface "

    Private Sub HandleUnusedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub OnSplitterMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim PT As Point
        If GetMouseButton(e) = Windows.Forms.MouseButtons.Right Then
            PT = GetMousePosition()
            SetControlLeft(GetContextMenuStrip(Me), PT.X - CInt(RoundValue(GetControlWidth(GetContextMenuStrip(Me)) / 3 * 2)))
            SetControlTop(GetContextMenuStrip(Me), PT.Y - GetControlHeight(GetContextMenuStrip(Me)))
            SetDropDownVisible(GetContextMenuStrip(Me), True)
        End If
    End Sub

    Private Sub OnProjectStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(ReadProviderDetail(GetSharedToken()), frmProject).IsActive = True
        SetControlVisible(ReadProviderDetail(GetSharedToken()), True)
        SetFormTopMost(ReadProviderDetail(GetSharedToken()), True)
        SetFormTopMost(ReadProviderDetail(GetSharedToken()), False)
    End Sub

    Private Sub OnSplitterMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim PT As Point
        If GetMouseButton(e) = Windows.Forms.MouseButtons.Right Then
            PT = GetMousePosition()
            SetControlLeft(GetContextMenuStrip(Me), PT.X - CInt(RoundValue(GetControlWidth(GetContextMenuStrip(Me)) / 3 * 2)))
            SetControlTop(GetContextMenuStrip(Me), PT.Y - GetControlHeight(GetContextMenuStrip(Me)))
            SetDropDownVisible(GetContextMenuStrip(Me), True)
        End If
    End Sub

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

    Private Sub OnSplitterMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim PT As Point
        If GetMouseButton(e) = Windows.Forms.MouseButtons.Right Then
            PT = GetMousePosition()
            SetControlLeft(GetContextMenuStrip(Me), PT.X - CInt(RoundValue(GetControlWidth(GetContextMenuStrip(Me)) / 3 * 2)))
            SetControlTop(GetContextMenuStrip(Me), PT.Y - GetControlHeight(GetContextMenuStrip(Me)))
            SetDropDownVisible(GetContextMenuStrip(Me), True)
        End If
    End Sub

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

    Private Sub SyncAniSetting(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(ReadProviderItem(GetSharedToken()), frmMain).ObjectValue13 = _
        ReadTextBoxText(GetTelTextBox(Me))
    End Sub

    Private Sub SyncRegionSetting(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(ReadProviderItem(GetSharedToken()), frmMain).ObjectValue14 = _
        ReadTextBoxText(GetFaxTextBox(Me))
    End Sub

    Private Sub SyncHWxSetting(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(ReadProviderItem(GetSharedToken()), frmMain).ObjectValue15 = _
        ReadTextBoxText(GetEmailTextBox(Me))
    End Sub

    Private Sub SyncAneSetting(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(ReadProviderItem(GetSharedToken()), frmMain).ObjectValue8 = _
        ReadTextBoxText(GetContactPersonTextBox(Me))
    End Sub

    Private Sub SyncE8Setting(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(ReadProviderItem(GetSharedToken()), frmMain).ObjectValue17 = _
        ReadTextBoxText(GetCellularTextBox(Me))
    End Sub

    Private Sub OnSaveSettingsRequested(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim SelectedFile As String
        Dim Message As String
        Dim Style As MsgBoxStyle
        Dim Title As String
        Dim Result As MsgBoxResult

        Try
            If CompareStrings(ReadTextBoxText(GetLogoFilePathTextBox(Me)), "", False) <> 0 Then
                SetFileDialogFilter(GetOpenFileDialog(Me), "")
                SetFileDialogInitialDirectory(GetOpenFileDialog(Me), ReadTextBoxText(GetLogoFilePathTextBox(Me)))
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
            SetFileDialogFilter(GetOpenFileDialog(Me), "")
            SetFileDialogFileName(GetOpenFileDialog(Me), Nothing)
            ShowCommonDialog(GetOpenFileDialog(Me))
        End Try

        SelectedFile = CStr(GetSelectedFileName(GetOpenFileDialog(Me)))

        If StringEndsWith(SelectedFile, "") Or StringEndsWith(SelectedFile, "") Or StringEndsWith(SelectedFile, "") Or StringEndsWith(SelectedFile, "") Or _
           StringEndsWith(SelectedFile, "") Or StringEndsWith(SelectedFile, "") Or StringEndsWith(SelectedFile, "") Or StringEndsWith(SelectedFile, "") Then
            WriteTextBoxText(GetLogoFilePathTextBox(Me), GetSelectedFileName(GetOpenFileDialog(Me)))
        ElseIf Not (CompareStrings(GetSelectedFileName(GetOpenFileDialog(Me)), "", False) = 0) And _
               Not (CompareStrings(GetSelectedFileName(GetOpenFileDialog(Me)), "", False) = 0) Then
            Message = ""
            Style = MsgBoxStyle.Exclamation
            Title = ""
            Result = ShowVbMessage(Message, Style, Title)
            WriteTextBoxText(GetLogoFilePathTextBox(Me), "")
        End If
    End Sub

    Private Sub SyncNcxFlag(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsCheckBoxChecked(GetAddPrintedByCheckBox(Me)) Then
            CType(ReadProviderItem(GetSharedToken()), frmMain).FlagValue12 = True
        Else
            CType(ReadProviderItem(GetSharedToken()), frmMain).FlagValue12 = False
        End If
    End Sub

#End Region

End Class
