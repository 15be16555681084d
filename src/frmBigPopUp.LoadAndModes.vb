Partial Public Class frmBigPopUp
    Inherits System.Windows.Forms.Form

#Region " Methods of Class "
    ' *******************************************************************************************
    ' Sub Name: HandleLoad
    ' 
    ' Inputs: ByVal sender As System.Object, ByVal e As System.EventArgs
    '
    ' Calls:  BackupPopUpDatabase(), StopTimer()
    ' *******************************************************************************************
    Private Sub HandleLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Call BackupPopUpDatabase(Me)

            ' This line runs only if BackupPopUpDatabase returns without throwing; otherwise the
            ' catch below is reached and the backup-check timer keeps running.
            Call StopTimer(GetBackupCheckTimer(Me))

        Catch ex As Exception
            ' The error is shown and swallowed, so the window still opens; the number in brackets
            ' tells this handler's failure apart from the others.
            MessageBox.Show(PreamblerError & "(20391111)", PreamblerError, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' *******************************************************************************************
    ' Sub Name: HandleEmptyEvent
    ' 
    ' Inputs: ByVal sender As System.Object, ByVal e As System.EventArgs
    ' *******************************************************************************************
    Private Sub HandleEmptyEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ' *******************************************************************************************
    ' Sub Name: HandleDataRefresh
    ' 
    ' Purpose: Shows the selected currency beside the expense total
    ' 
    ' Inputs: ByVal sender As System.Object, ByVal e As System.EventArgs
    ' *******************************************************************************************
    Private Sub HandleDataRefresh(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            ' The label shows the combo box's text as it is, so an empty selection leaves the
            ' label showing that empty text.
            Call SetLabelText(GetCurrencyExpenseTotalLabel(Me), GetComboText(GetCurrencyComboBox(Me)))

        Catch ex As Exception
            MessageBox.Show(PreamblerError & "(20391113)", PreamblerError, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' *******************************************************************************************
    ' Sub Name: HandleRightMouseClick
    ' 
    ' Inputs: ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs
    ' *******************************************************************************************
    Private Sub HandleRightMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Try

            ' Left, middle and other buttons fall through and do nothing.
            If e.Button = Windows.Forms.MouseButtons.Right Then

                FillAutoRemarksMenu(Me)

            End If

        Catch ex As Exception
            MessageBox.Show(PreamblerError & "(2823816)", PreamblerError, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' *******************************************************************************************
    ' Sub Name: HandleSelectProjectMode
    ' 
    ' Purpose: Sets flag _isOptionEnabled to True and flag _isHighlighted to False
    ' 
    ' Inputs: ByVal sender As System.Object, ByVal e As System.EventArgs
    ' *******************************************************************************************
    Private Sub HandleSelectProjectMode(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The two flags are always set to opposite values, so after either mode handler exactly
        ' one of them is True.
        _isOptionEnabled = True
        _isHighlighted = False
    End Sub

    ' *******************************************************************************************
    ' Sub Name: HandleSelectAwayMode
    ' 
    ' Purpose: Sets flag _isHighlighted to True and flag _isOptionEnabled to False
    ' 
    ' Inputs: ByVal sender As System.Object, ByVal e As System.EventArgs
    ' *******************************************************************************************
    Private Sub HandleSelectAwayMode(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This mirrors HandleSelectProjectMode with the values swapped; change both handlers
        ' together so the flags stay opposite.
        _isHighlighted = True
        _isOptionEnabled = False
    End Sub

#End Region
End Class
