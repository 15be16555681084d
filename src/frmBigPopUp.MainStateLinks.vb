' Partial form class holding link and refresh handlers that tie the popup to the main and project
' forms. RefreshMainState copies the employee combo text into a label, swaps which employee
' controls are visible, then uses the combo's selected index to take one entry each from
' StatusText and DetailText: the first goes to DataTable and the second to the main form's
' ObjectValue3. The link handlers show a popup status for DefaultValue, mark and show the project
' form, or show a notice and move the tab control to its first tab. Every handler catches any
' exception and reports it in its own error box.
Partial Public Class frmBigPopUp

    Inherits System.Windows.Forms.Form

#Region "Local Variables"
    ''' <summary>
    ''' StatusText and DetailText are both read at the same combo index, so their entries are paired
    ''' by combo position.
    ''' </summary>
    Private StatusText As Object
    Private DetailText As Object
    Private DataTable As Object
    ''' <summary>
    ''' Friend lets other code in the assembly set the value that OpenLinkTarget hands to
    ''' ShowPopUpStatus.
    ''' </summary>
    Friend DefaultValue As Object
#End Region

    Private Sub RefreshMainState(ByVal sender As Object, ByVal e As EventArgs)
        Dim selectedIndex As Integer
        Try
            SetLabelText(GetEmployeeNameAwayLabel(Me), GetComboText(GetEmployeeCombo(Me)))
            SetControlVisible(GetEmployeeNameAwayLabel(Me), True)
            SetControlVisible(GetEmployeeCombo(Me), False)
            SetControlVisible(GetEmployeesListAwayLink(Me), False)
            selectedIndex = GetComboSelectedIndex(GetEmployeeCombo(Me))
            DataTable = ConvertToString(GetItemAt(StatusText, selectedIndex))
            ' A lookup or cast failure here falls into the catch after the label and visibility
            ' changes have already been applied, and they are not undone.
            CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).ObjectValue3 = ConvertToString(GetItemAt(DetailText, selectedIndex))
        Catch ex As Exception
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADQANAApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub OpenLinkTarget(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
        Try
            ShowPopUpStatus(Me, DefaultValue)
        Catch ex As Exception
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADQANQApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub MarkProjectChanged(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
        Try
            ' IsActive is set before the form is made visible.
            CType(GetProjectForm(GetSharedResourceValue()), frmProject).IsActive = True
            SetControlVisible(GetProjectForm(GetSharedResourceValue()), True)
        Catch ex As Exception
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADcAMQApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub ShowRestrictionNotice(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
        Try
            ShowMessageBox(NativeLoader.DecodeText("RQBtAHAAbABvAHkAZQBlACAAaQBzACAAcwBlAGwAZQBjAHQAZQBkACAAbwBuAGwAeQAgAGkAbgAgACcAUgBlAGMAbwByAGQAIAB0AGEAcwBrACcAIAB0AGEAYgAuACAAIAAgAA=="), NativeLoader.DecodeText("VABhAGIAIABTAHcAaQB0AGMAaAA="), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            ' After the notice, the tab control is forced back to index 0.
            SetTabControlSelectedIndex(GetTabControl(Me), 0)
        Catch ex As Exception
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADQANgApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

End Class
