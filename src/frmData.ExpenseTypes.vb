Partial Public Class frmData
    Inherits Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Key of the expense type on the grid's current row, read from a cell named by decoded text.
    ''' RefreshExpenseTypes and ApplyChanges set it and pass it to FindRow on the ExpensesTypes
    ''' table.
    ''' </summary>
    Private _currentKey3 As Object
    ''' <summary>
    ''' Description of the row found for _currentKey3, which RefreshExpenseTypes puts in the
    ''' description box.
    ''' </summary>
    Private _currentDescription As Object


    ''' <summary>
    ''' Deletes the current expense type only if the selection passes the contiguity check and no
    ''' project expense uses it. Otherwise a message explains why and the method returns. The Yes/No
    ''' answer decides only the delete itself; the pop-up refresh runs either way. Exceptions
    ''' outside the inner Try are swallowed.
    ''' </summary>
    Private Sub DeleteExpenseType()
        Try
            Dim sameRow As Boolean = InvokeIsSelectionContiguous(Me, GetSelectedCells(GetDataGridViewExpenses(Me)))
            If Not sameRow Then
                ShowMessageBox(StringDecoder.DecodeText("UABsAGUAYQBzAGUAIABzAGUAbABlAGMAdAAgAG8AbgBsAHkAIABvAG4AZQAgAHIAbwB3AC4A"), StringDecoder.DecodeText("TQB1AGwAdABpAHAAbABlACAAUgBvAHcAcwAgAFMAZQBsAGUAYwB0AGUAZAA="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            ' With an empty grid, every step except focusing the grid is skipped.
            If GetGridRowCollectionCount(GetGridRows(GetDataGridViewExpenses(Me))) > 0 Then
                Dim rowIndex As Integer = GetBandIndex(GetCurrentGridRow(GetDataGridViewExpenses(Me)))
                Dim expensesTypeID As String = CStr(ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewExpenses(Me), StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBUAHkAcABlAEkARABFAHgAcABlAG4AcwBlAHMAMgA="), rowIndex))))
                Dim expenseRow As DataRow = CType(FindRow(GetTableRows(GetProjectsExpensesTable(GetWeldaLioDbDataSet(Me))), expensesTypeID), DataRow)
                Try
                    ' Loads only the ProjectsExpenses rows of this type, so a nonzero count means
                    ' the type is still in use.
                    FillProjectsExpensesByType(GetProjectsExpensesTableAdapter(Me), GetProjectsExpensesTable(GetWeldaLioDbDataSet(Me)), expensesTypeID)
                    If GetRowCount(GetTableRows(GetProjectsExpensesTable(GetWeldaLioDbDataSet(Me)))) > 0 Then
                        Dim message As String
                        Dim style As MsgBoxStyle
                        Dim title As String
                        Dim result As MsgBoxResult

                        message = CStr(ConcatThreeStrings(StringDecoder.DecodeText("VABoAGkAcwAgAGUAeABwAGUAbgBzAGUAIAB0AHkAcABlACAAaQBzACAAdQBzAGUAZAAgAGIAeQAgAA=="), IntToText(GetRowCount(GetTableRows(GetProjectsExpensesTable(GetWeldaLioDbDataSet(Me))))), StringDecoder.DecodeText("IABlAHgAcABlAG4AcwBlAHMAIABhAG4AZAAgAGMAYQBuAG4AbwB0ACAAYgBlACAAZABlAGwAZQB0AGUAZAAuAA==")))
                        style = MsgBoxStyle.Exclamation
                        title = StringDecoder.DecodeText("QwBhAG4AbgBvAHQAIABEAGUAbABlAHQAZQAgAEUAeABwAGUAbgBzAGUAIABUAHkAcABlAA==")
                        ' Reloads the whole ProjectsExpenses table before the message, since the
                        ' filtered fill above left only matching rows in it.
                        FillProjectsExpenses(GetProjectsExpensesTableAdapter(Me), GetProjectsExpensesTable(GetWeldaLioDbDataSet(Me)))
                        result = ShowMsgBox(message, style, title)
                        Return
                    End If
                Catch ex As Exception
                    ' Unlike the outer Catch, errors from the usage check are shown with their
                    ' message and stop the delete.
                    ShowMessageBox(ex.Message, StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End Try
                Dim question As String
                Dim questionStyle As MsgBoxStyle
                Dim questionTitle As String
                Dim answer As MsgBoxResult

                question = StringDecoder.DecodeText("RABvACAAeQBvAHUAIAB3AGEAbgB0ACAAdABvACAAZABlAGwAZQB0AGUAIAB0AGgAaQBzACAAZQB4AHAAZQBuAHMAZQAgAHQAeQBwAGUAPwA=")
                ' No default-button flag is given, so Yes is the default; the title is empty.
                questionStyle = MsgBoxStyle.Question Or MsgBoxStyle.YesNo
                questionTitle = ""
                answer = ShowMsgBox(question, questionStyle, questionTitle)
                If answer = MsgBoxResult.Yes Then
                    ' After deletion IsSaved becomes True, and the detail group is disabled and
                    ' emptied, so the deleted values are no longer editable.
                    DeleteSelectedExpenseType(Me)
                    Me.IsSaved = True
                    SetControlEnabled(GetGroupBoxExpenseDetails(Me), False)
                    SetTextBoxText(GetExpensesDescriptionTextBox(Me), "")
                    SetTextBoxText(GetSupplierExpensesTextBox2(Me), "")
                    SetTextBoxText(GetExpensesRemarkTextBox(Me), "")
                End If
                ' Runs whatever the answer was, reloading the pop-up form's project list when its
                ' expense tab box is enabled.
                If IsControlEnabled(GetExpensesListTabBox(GetBigPopUpForm(GetMyProjectForms()))) Then
                    LoadBigPopUpProjectList(GetBigPopUpForm(GetMyProjectForms()))
                End If
            End If
            FocusControl(GetDataGridViewExpenses(Me))
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Also wired to the grid's DoubleClick; its EventArgs parameter fits both event signatures.
    ''' IsSaved is set to False before the fields are loaded from the current row.
    ''' </summary>
    Private Sub LinkLabelEditExpense_LinkClicked(ByVal sender As Object, ByVal e As EventArgs)
        Me.IsSaved = False
        InvokeRefreshExpenseTypes(Me)
    End Sub

    Private Sub LinkNewExpenseType_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
        InvokeBeginNewExpenseType(Me)
    End Sub

    ''' <summary>
    ''' Counterpart of the edit path: sets IsSaved to True, enables the detail group and clears its
    ''' three boxes. Errors are swallowed.
    ''' </summary>
    Private Sub BeginNewExpenseType()
        Try
            Me.IsSaved = True
            SetControlEnabled(GetGroupBoxExpenseDetails(Me), True)
            SetTextBoxText(GetExpensesDescriptionTextBox(Me), "")
            SetTextBoxText(GetSupplierExpensesTextBox2(Me), "")
            SetTextBoxText(GetExpensesRemarkTextBox(Me), "")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Refills ExpensesTypes from the database and builds a new row from the four values. Two
    ''' columns are named by decoded text and two by literal names. The row is then added and the
    ''' table written back; exceptions reach the caller.
    ''' </summary>
    Private Sub AddExpenseType(ByVal expensesTypeID As String, ByVal description As String,
            ByVal strategy As String, ByVal expensesTypeCode As String)
        Dim dataRow As DataRow

        FillExpensesTypes(GetExpensesTypesTableAdapter(Me), GetExpensesTypes(GetWeldaLioDbDataSet(Me)))
        dataRow = CType(CreateNewRow(GetExpensesTypes(GetWeldaLioDbDataSet(Me))), DataRow)
        With CType(GetExpensesTypes(GetWeldaLioDbDataSet(Me)), WeldaLioDbDataSet.ExpensesTypesDataTable)
            SetRowValue(dataRow, StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBUAHkAcABlAEkARAA="), expensesTypeID)
            SetRowValue(dataRow, StringDecoder.DecodeText("RABlAHMAYwByAGkAcAB0AGkAbwBuAA=="), description)
            SetRowValue(dataRow, "Strategy", strategy)
            SetRowValue(dataRow, "ExpensesTypeCode", expensesTypeCode)
        End With
        AddDataRow(GetTableRows(GetExpensesTypes(GetWeldaLioDbDataSet(Me))), dataRow)
        UpdateExpensesTypes(GetExpensesTypesTableAdapter(Me), GetExpensesTypes(GetWeldaLioDbDataSet(Me)))

    End Sub

    ''' <summary>
    ''' Follows the same fill-then-Update order as AddExpenseType, but locates the existing row by
    ''' key. The key column is rewritten with the same value it was found by.
    ''' </summary>
    Private Sub UpdateExpenseType(ByVal expensesTypeID As String, ByVal expensesTypeDescription As String, ByVal expensesTypeStrategy As String, ByVal expensesTypeCode As String)
        Dim dataRow As DataRow

        FillExpensesTypes(GetExpensesTypesTableAdapter(Me), GetExpensesTypes(GetWeldaLioDbDataSet(Me)))
        dataRow = CType(FindRow(GetTableRows(GetExpensesTypes(GetWeldaLioDbDataSet(Me))), expensesTypeID), DataRow)
        With CType(GetExpensesTypes(GetWeldaLioDbDataSet(Me)), WeldaLioDbDataSet.ExpensesTypesDataTable)
            SetRowValue(dataRow, StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBUAHkAcABlAEkARAA="), expensesTypeID)
            SetRowValue(dataRow, StringDecoder.DecodeText("RABlAHMAYwByAGkAcAB0AGkAbwBuAA=="), expensesTypeDescription)
            SetRowValue(dataRow, "Strategy", expensesTypeStrategy)
            SetRowValue(dataRow, "ExpensesTypeCode", expensesTypeCode)
        End With
        UpdateExpensesTypes(GetExpensesTypesTableAdapter(Me), GetExpensesTypes(GetWeldaLioDbDataSet(Me)))

    End Sub

    ''' <summary>
    ''' Loads the grid's current expense type into the detail boxes. It first enables and clears
    ''' them, then fills description, column 2 and column 3 from the ExpensesTypes row matching the
    ''' key. No fill happens here, so that row must already be in the loaded table. On any exception
    ''' the boxes stay enabled and empty.
    ''' </summary>
    Private Sub RefreshExpenseTypes()
        Dim dataRow As DataRow
        Dim strExpensesTypeID As String
        Dim firstValue As String
        Dim secondValue As String
        Try
            If GetGridRowCollectionCount(GetGridRows(GetDataGridViewExpenses(Me))) > 0 Then
                Me._selectedIndex = GetBandIndex(GetCurrentGridRow(GetDataGridViewExpenses(Me)))
                strExpensesTypeID = CStr(ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewExpenses(Me), StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBUAHkAcABlAEkARABFAHgAcABlAG4AcwBlAHMAMgA="), Me._selectedIndex))))
                SetControlEnabled(GetGroupBoxExpenseDetails(Me), True)
                SetTextBoxText(GetExpensesDescriptionTextBox(Me), "")
                SetTextBoxText(GetSupplierExpensesTextBox2(Me), "")
                SetTextBoxText(GetExpensesRemarkTextBox(Me), "")
                Me._selectedIndex = GetBandIndex(GetCurrentGridRow(GetDataGridViewExpenses(Me)))
                Me._currentKey3 = ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewExpenses(Me), StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBUAHkAcABlAEkARABFAHgAcABlAG4AcwBlAHMAMgA="), Me._selectedIndex)))
                dataRow = CType(FindRow(GetTableRows(GetExpensesTypes(GetWeldaLioDbDataSet(Me))), Me._currentKey3), DataRow)
                Me._currentDescription = ConvertToText(GetRowValue(dataRow, StringDecoder.DecodeText("RABlAHMAYwByAGkAcAB0AGkAbwBuAA==")))
                ' Columns are chosen by position: index 2 feeds the supplier box and index 3 the
                ' remark box.
                firstValue = CStr(ConvertToText(GetRowValue(dataRow, GetColumnName(GetExpensesTypes(GetWeldaLioDbDataSet(Me)), 2))))
                secondValue = CStr(ConvertToText(GetRowValue(dataRow, GetColumnName(GetExpensesTypes(GetWeldaLioDbDataSet(Me)), 3))))
                SetTextBoxText(GetExpensesDescriptionTextBox(Me), Me._currentDescription)
                SetTextBoxText(GetSupplierExpensesTextBox2(Me), firstValue)
                SetTextBoxText(GetExpensesRemarkTextBox(Me), secondValue)
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Removes the grid's current expense type from ExpensesTypes and saves at once, without the
    ''' confirmation or usage check of DeleteExpenseType. Exceptions reach the caller.
    ''' </summary>
    Private Sub ApplyChanges()
        Dim dataRow As DataRow

        If GetGridRowCollectionCount(GetGridRows(GetDataGridViewExpenses(Me))) > 0 Then
            Me._selectedIndex = GetBandIndex(GetCurrentGridRow(GetDataGridViewExpenses(Me)))
            Me._currentKey3 = ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewExpenses(Me), StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBUAHkAcABlAEkARABFAHgAcABlAG4AcwBlAHMAMgA="), Me._selectedIndex)))
            dataRow = CType(FindRow(GetTableRows(GetExpensesTypes(GetWeldaLioDbDataSet(Me))), Me._currentKey3), DataRow)
            DeleteRow(dataRow)
            UpdateExpensesTypes(GetExpensesTypesTableAdapter(Me), GetExpensesTypes(GetWeldaLioDbDataSet(Me)))
            RefreshControl(GetDataGridViewExpenses(Me))
        End If

    End Sub

    ''' <summary>
    ''' Only the Delete key acts, through InvokeDeleteExpenseType; other keys are ignored.
    ''' </summary>
    Private Sub DataGridViewExpenses_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If GetKeyCode(e) = Keys.Delete Then
            InvokeDeleteExpenseType(Me)
        End If
    End Sub

    ''' <summary>
    ''' VisibleChanged fires on both show and hide, so focus is requested each time.
    ''' </summary>
    Private Sub PanelExpenses_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)
        FocusControl(GetDataGridViewExpenses(Me))
    End Sub

End Class
