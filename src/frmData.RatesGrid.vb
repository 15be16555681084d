Option Strict Off
Option Explicit On
Imports dbAutoTrack.DataReports
Imports dbAutoTrack.DataReports.Viewer
Imports dbAutoTrack.DataReports.Export
Imports dbAutoTrack.DataReports.Design
Partial Public Class frmData

	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Text of the project chosen in the rates project combo. LoadDataViewRows keeps task types
	''' whose project ID equals it.
	''' </summary>
	Dim PrimaryFilter As Object
	''' <summary>
	''' Task type key picked while the by-task box is ticked. When the box is not ticked, it keeps
	''' its earlier value.
	''' </summary>
	Private PendingValue As Object
	Dim _hasPendingChanges As Boolean
	''' <summary>
	''' HandleMouseDown sets this, and the project combo handler clears it. A selection change made
	''' from code while it is False is therefore ignored by that handler.
	''' </summary>
	Dim _isMouseDown As Boolean
	''' <summary>
	''' Read by position using the project combo's selected index, so it must stay in the same order
	''' as that combo's items.
	''' </summary>
	Private _dataSource As Object
	''' <summary>
	''' LoadDataViewRows fills this in step with the task type combo, and
	''' ComboBoxRatesTasks_SelectedIndexChanged reads it by position.
	''' </summary>
	Private _filterSource As Object
	
    ''' <summary>
    ''' Rebuilds the rates grid from the database. It saves the scroll position and sort, clears the
    ''' rows, and refills the rates table. Each rate becomes eight display texts, with names looked
    ''' up in the employee, currency, project and task type tables. It then validates, re-sorts and
    ''' scrolls back. Each field has its own Try, so a bad value blanks only that field instead of
    ''' dropping the row.
    ''' </summary>
    Private Sub LoadRateGrid()
        Dim dtLastChanged As Date
        Dim drProject As DataRow
        Dim drTaskType As DataRow
        Dim arItem() As String
        Dim intRowIndex As Integer
        Dim intReturnRateRowIndex As Integer
        Dim intRecordCount As Integer
        Dim dr As DataRow
        Dim enmCurrentSortOrder As System.Windows.Forms.SortOrder
        Dim colCurrentSortColumn As System.Windows.Forms.DataGridViewColumn
        Dim blnFound As Boolean
        Dim intIndex As Integer
        Dim strEmpCode As String
        Dim strEmpName As String
        Dim drEmp As DataRow
        Dim intListSize As Integer
        Dim strProjectName As String
        Dim strCurrency As String
        Dim strLevelCode As String
        Dim strRateId As String
        Dim strProjectCode As String
        Dim strHourPrice As String
        Dim strTaskTypeCode As String
        Dim strTaskName As String
        
        Try
            intReturnRateRowIndex = 0
            intReturnRateRowIndex = GetFirstVisibleRowIndex(GetDataGridViewRates(Me))
            
            ' The sort column and order are read before the rows are cleared so they can be
            ' applied again to the new rows.
            colCurrentSortColumn = DirectCast(GetSortedColumn(GetDataGridViewRates(Me)), System.Windows.Forms.DataGridViewColumn)
            enmCurrentSortOrder = GetSortOrder(GetDataGridViewRates(Me))
            
            'remove existing rows from the grid
            ClearGridRows(GetGridRows(GetDataGridViewRates(Me)))
            
            'reload the rates from the database
            FillEmployeesRates(GetEmployeesRatesTableAdapter(Me), GetEmployeesRates(GetWeldaLioDbDataSet(Me)))
            
            'Loop through each rate in rate table and add to grid
            intRecordCount = GetRowCount(GetTableRows(GetEmployeesRates(GetWeldaLioDbDataSet(Me))))
            For intRowIndex = 0 To intRecordCount - 1
                ' Fields are read by column position: 0 into strRateId, 1 strEmpCode, 2
                ' strProjectCode, 3 strTaskTypeCode, 4 strCurrency, 5 strHourPrice, 6
                ' dtLastChanged and 7 strLevelCode. A change in the table's column order therefore
                ' shifts every displayed field.
                dr = DirectCast(GetRowAt(GetTableRows(GetEmployeesRates(GetWeldaLioDbDataSet(Me))), intRowIndex), DataRow)
                
                ' This read has no Try of its own, so a failure here reaches the outer Catch and
                ' ends the whole reload.
                strEmpCode = DirectCast(ConvertToText(GetRowValueAt(dr, 1)), String)
                
                'get employee details for the rate
                strEmpName = ""
                Try
                    drEmp = DirectCast(FindEmployeeById(GetEmployees(GetWeldaLioDbDataSet(Me)), strEmpCode), DataRow)
                    ' Any failure finding the employee or reading its surname leaves the name
                    ' blank for this row.
                    strEmpName = DirectCast(ConvertToText(GetRowValue(drEmp, "Surname")), String)
                Catch exc As Exception
                    'no corresponding employee record
                    strEmpName = ""
                End Try
                
                strLevelCode = ""
                Try
                    strLevelCode = DirectCast(ConvertToText(GetRowValueAt(dr, 7)), String)
                Catch exc As Exception
                    strLevelCode = ""
                End Try
                
                strCurrency = ""
                Try
                    strCurrency = DirectCast(ConvertToText(GetRowValueAt(dr, 4)), String)
                Catch exc As Exception
                    strCurrency = ""
                End Try
                
                'check that the currency exists in the currency list
                intListSize = GetRowCount(GetTableRows(GetCurrencyTable(GetWeldaLioDbDataSet(Me))))
                ' Linear search of the currency table's first column. For example, a rate whose
                ' currency is not among those rows shows an empty currency cell.
                intIndex = 0
                blnFound = False
                Try
                    For intIndex = 0 To intListSize - 1
                        If CompareTexts(strCurrency, ConvertToText(GetRowValue(GetRowAt(GetTableRows(GetCurrencyTable(GetWeldaLioDbDataSet(Me))), intIndex), GetColumnName(GetCurrencyTable(GetWeldaLioDbDataSet(Me)), 0))), False) = 0 Then
                            blnFound = True
                        End If
                    Next
                    If Not blnFound Then
                        strCurrency = ""
                    End If
                Catch exc As Exception
                    strCurrency = ""
                End Try
                
                strProjectCode = ""
                Try
                    strProjectCode = DirectCast(ConvertToText(GetRowValueAt(dr, 2)), String)
                Catch exc As Exception
                    strProjectCode = ""
                End Try
                
                'find out name of project
                strProjectName = ""
                Try
                    ' For the fixed decoded code no project lookup is made, and the name is built
                    ' from decoded text around strCurrency instead.
                    If CompareTexts(strProjectCode, StringDecoder.DecodeText("LQAxAA=="), False) = 0 Then
                        strProjectName = DirectCast(ConcatThreeStrings(StringDecoder.DecodeText(""), strCurrency, StringDecoder.DecodeText("JwA=")), String)
                    Else
                        ' Other codes are looked up in the projects table. If the lookup fails,
                        ' strProjectName stays empty.
                        drProject = DirectCast(FindProjectById(GetProjectsTable(GetWeldaLioDbDataSet(Me)), strProjectCode), DataRow)
                        strProjectName = DirectCast(ConvertToText(GetRowValue(drProject, StringDecoder.DecodeText("UAByAG8AagBlAGMAdABOAGEAbQBlAA=="))), String)
                    End If
                Catch exc As Exception
                End Try
                
                strTaskTypeCode = ""
                Try
                    strTaskTypeCode = DirectCast(ConvertToText(GetRowValueAt(dr, 3)), String)
                Catch exc As Exception
                    ' A failed read sets a second fixed code, which then goes through the task
                    ' type lookup in the Else branch like any other code.
                    strTaskTypeCode = StringDecoder.DecodeText("LQAyAA==")
                End Try
                
                'find out name of task type
                strTaskName = ""
                Try
                    ' The fixed code gives the same decoded label whatever the project code is.
                    ' Any other code takes its name from the task types table.
                    If CompareTexts(strTaskTypeCode, StringDecoder.DecodeText("LQAxAA=="), False) = 0 Then
                        If CompareTexts(strTaskTypeCode, StringDecoder.DecodeText("LQAxAA=="), False) = 0 And CompareTexts(strProjectCode, StringDecoder.DecodeText("LQAxAA=="), False) = 0 Then
                            strTaskName = StringDecoder.DecodeText("QQBuAHkAIAB0AGEAcwBrAA==")
                        ElseIf CompareTexts(strTaskTypeCode, StringDecoder.DecodeText("LQAxAA=="), False) = 0 And Not (CompareTexts(strProjectCode, StringDecoder.DecodeText("LQAxAA=="), False) = 0) Then
                            strTaskName = StringDecoder.DecodeText("QQBuAHkAIAB0AGEAcwBrAA==")
                        End If
                    Else
                        drTaskType = DirectCast(FindTaskTypeById(GetTasksTypesTable(GetWeldaLioDbDataSet(Me)), strTaskTypeCode), DataRow)
                        strTaskName = DirectCast(ConvertToText(GetRowValue(drTaskType, StringDecoder.DecodeText("VABhAHMAawA="))), String)
                    End If
                Catch exc As Exception
                End Try
                
                'find the last changed date for the rate
                Try
                    ' dtLastChanged is not reset for each row. If this read fails, the previous
                    ' row's date is shown, or the default Date for the first row.
                    dtLastChanged = ToDateValue(GetRowValueAt(dr, 6))
                Catch exc As Exception
                End Try
                
                strHourPrice = ""
                Try
                    strHourPrice = DirectCast(ConvertToText(GetRowValueAt(dr, 5)), String)
                Catch exc As Exception
                End Try
                
                strRateId = DirectCast(ConvertToText(GetRowValueAt(dr, 0)), String)
                Try
                    strRateId = DirectCast(ConvertToText(GetRowValueAt(dr, 0)), String)
                Catch exc As Exception
                End Try
                
                Try
                    ' The array order sets the grid's column order: name, level, currency,
                    ' project, task, date, hour price, rate ID. ValidateGridRows paints all eight
                    ' of these columns.
                    arItem = New String() {strEmpName, strLevelCode, strCurrency, strProjectName, strTaskName, DirectCast(DateToText(dtLastChanged), String), strHourPrice, strRateId}
                    
                    'Populate the row in the grid
                    AddGridRow(GetGridRows(GetDataGridViewRates(Me)), arItem)
                Catch exc As Exception
                End Try
                
            Next 'intRowIndex
            
            Try
                ' Runs once all rows are in place so the check covers the whole list. If it fails,
                ' only the red marking is lost.
                InvokeValidateGridRows(Me)
            Catch exc As Exception
                'not critical
            End Try
            
            'restore the previous sort order
            If enmCurrentSortOrder = System.Windows.Forms.SortOrder.Descending Then
                SortGrid(GetDataGridViewRates(Me), colCurrentSortColumn, System.ComponentModel.ListSortDirection.Descending)
            Else
                SortGrid(GetDataGridViewRates(Me), colCurrentSortColumn, System.ComponentModel.ListSortDirection.Ascending)
            End If
            
            ' Skipped when no row was visible before the reload. If rates were removed, the saved
            ' index can be past the new last row.
            If Not intReturnRateRowIndex = -1 Then
                SetFirstVisibleRowIndex(GetDataGridViewRates(Me), intReturnRateRowIndex)
                RefreshControl(GetDataGridViewRates(Me))
            End If
            
        Catch exc As Exception
            ' Reached only by failures outside the per-field Try blocks. Rows added before the
            ' failure stay in the grid.
            ShowMsgBox(StringDecoder.DecodeText("RQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGkAbABlACAAbABvAGEAZABpAG4AZwAgAHIAYQB0AGUAcwAgACgAOQAxADMANAA4ADEAMgAzACkALgA="), _
                MsgBoxStyle.OkOnly, StringDecoder.DecodeText("RQByAHIAbwByACAATABvAGEAZABpAG4AZwAgAFIAYQB0AGUAcwA="))
        End Try
    End Sub
	
    Private Sub Placeholder()
    End Sub
    
    ''' <summary>
    ''' Records a mouse press so the next project selection is handled as a choice made by the user.
    ''' </summary>
    Private Sub HandleMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        _isMouseDown = True
    End Sub
    
    ''' <summary>
    ''' Acts only after a mouse press and only when the by-project box is ticked. It stores the
    ''' project's text in PrimaryFilter, copies the project's column-4 value into the currency combo
    ''' text, and rebuilds the task types. If the box is not ticked, _isMouseDown stays True for
    ''' later changes.
    ''' </summary>
    Private Sub ComboBoxRatesProjects_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim strCurrency As String
        Dim strProjectId As String
        If _isMouseDown Then
            If IsCheckBoxChecked(GetRatesByProjectCheckBox(Me)) Then
                PrimaryFilter = ConvertToText(GetListItemAt(_dataSource, GetComboSelectedIndex(GetRatesProjectsComboBox(Me))))
                _isMouseDown = False
                strProjectId = DirectCast(ConvertToText(GetListItemAt(_dataSource, GetComboSelectedIndex(GetRatesProjectsComboBox(Me)))), String)
                ' The currency comes from column 4 of the projects table, found by the same ID
                ' that was stored in PrimaryFilter.
                strCurrency = DirectCast(ConvertToText(GetRowValue(FindProjectById(GetProjectsTable(GetWeldaLioDbDataSet(Me)), strProjectId), GetColumnName(GetProjectsTable(GetWeldaLioDbDataSet(Me)), 4))), String)
                SetComboBoxText(GetRateCurrencyComboBox(Me), strCurrency)
                ' PrimaryFilter is set above before this call because LoadDataViewRows filters on
                ' it.
                InvokeLoadDataViewRows(Me)
            End If
        End If
    End Sub

    Private Sub ComboBoxRatesTasks_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsCheckBoxChecked(GetRatesByTaskCheckBox(Me)) Then
            ' The key is taken at the combo's index, so it is right only while _filterSource lists
            ' items in the same order as this combo.
            PendingValue = ConvertToText(GetListItemAt(_filterSource, GetComboSelectedIndex(GetRatesTasksComboBox(Me))))
        End If
    End Sub
    
    Private Sub RefreshSelection(ByVal sender As Object, ByVal e As System.EventArgs)
       ' Copies the remark box's full text into its tooltip.
       AssignToolTipText(GetToolTip1(Me), GetRemarkRateTextBox(Me), GetTextBoxText(GetRemarkRateTextBox(Me)))
    End Sub
    
    Private Sub HandleCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        FocusControl(GetDataGridViewRates(Me))
    End Sub
    
    Private Sub lnkEditRate_LinkClicked( _
  ByVal sender As System.Object, _
  ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        ' Runs the same save action as a double-click on the rates grid.
        InvokeSaveRate(Me)

    End Sub
    
    Private Sub lnkNewRate_LinkClicked( _
  ByVal sender As System.Object, _
  ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        InvokeInitializeControls2(Me)

    End Sub

    ''' <summary>
    ''' Prepares the rate editor for a new entry. It enables the editor and both filter boxes,
    ''' unticks the boxes, empties the price, and selects the currency item equal to the main form's
    ''' ObjectValue5.
    ''' </summary>
    Private Sub InitializeControls()
        _hasPendingChanges = True
        SetControlEnabled(GetGroupBoxRates(Me), True)
        SetCheckBoxChecked(GetRatesByProjectCheckBox(Me), False)
        SetCheckBoxChecked(GetRatesByTaskCheckBox(Me), False)
        SetControlEnabled(GetRatesByProjectCheckBox(Me), True)
        SetControlEnabled(GetRatesByTaskCheckBox(Me), True)
        SetControlEnabled(GetEmployeesCheckedListBox(Me), True)
        SetTextBoxText(GetRateHourPriceTextBox(Me), "")
        SetComboSelectedItem(GetRateCurrencyComboBox(Me), DirectCast(GetMainForm(GetMyProjectForms()), frmMain).ObjectValue5)
        SetControlEnabled(GetRateCurrencyComboBox(Me), True)
    End Sub
      
    Private Sub DataGridViewAutoRemarks_KeyDown(ByVal sender As Object, _
           ByVal e As System.Windows.Forms.KeyEventArgs)

        If GetKeyCode(e) = Keys.Delete Then
            ' Delete on the remarks grid calls InvokeConfirmDelete, a different path from the
            ' rates delete.
            InvokeConfirmDelete(Me)
        End If
        
    End Sub
    
    Private Sub DataGridViewAutoRemarks_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A double-click here only moves focus to the remarks grid.
        FocusControl(GetDataGridViewAutoRemarks(Me))
    End Sub
End Class
