' Gathers shared helpers for frmData that each perform one forwarding step. Most take their
' arguments as Object, DirectCast them to a concrete type and make a single call. That type is a
' typed table adapter or data table, a form such as frmData, frmBigPopUp, frmWeldaLioMain or
' frmProject, or a Windows Forms control. Results come back boxed as Object or as a simple value,
' and control passes into instance methods on those forms or into ADO.NET fill and update calls.
' No helper keeps state of its own; the shared state touched is the VB random generator, the
' current cursor and the My.Forms default instances. Every helper carries NoInlining, so the JIT
' keeps each as its own call frame.
Imports System.Runtime.CompilerServices
Imports MilaTra.WeldaLio
Partial Public Class frmData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DirectCast accepts only an actual String, so a boxed number passed in fails with
    ''' InvalidCastException before any conversion. CSng then parses with the current culture: "2.5"
    ''' gives 2.5 where "." is the decimal separator, and text that is not numeric throws
    ''' InvalidCastException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ParseSingle(text As Object) As Single
        Return CSng(DirectCast(text, String))
    End Function

    ''' <summary>
    ''' The adapter and table must be the typed TasksTypes pair, and both filter values must be
    ''' strings. The return value is the number of rows the query loaded into the table, so 0 means
    ''' no task type matched that description and indication.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillTaskTypesByDescriptionAndIndication(adapter As Object, table As Object, description As Object, indication As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.TasksTypesTableAdapter).FillByTaskTypeDescriptionAndGeneralTaskTypeIndication(DirectCast(table, MilaTra.WeldaLioDbDataSet.TasksTypesDataTable), DirectCast(description, String), DirectCast(indication, String))
    End Function

    ''' <summary>
    ''' Randomize seeds the VB generator from the system timer; without a call before NextRandom,
    ''' Rnd repeats the same sequence on every run of the program.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SeedRandom()
        Randomize()
    End Sub

    ''' <summary>
    ''' Rnd returns a Single in the range 0 up to but not including 1, drawn from the generator that
    ''' SeedRandom seeds.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function NextRandom() As Single
        Return Rnd()
    End Function

    ''' <summary>
    ''' Int rounds toward negative infinity rather than toward zero and keeps the Single type:
    ''' Int(7.9) is 7 and Int(-2.5) is -3. Paired with NextRandom, Int(NextRandom() * 10) yields a
    ''' whole number from 0 to 9.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function TruncateToInteger(value As Single) As Single
        Return Int(value)
    End Function

    ''' <summary>
    ''' CStr of a Long gives plain digits with no group separators, for example 12345 becomes
    ''' "12345"; the string is returned boxed as Object.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function LongToText(value As Long) As Object
        Return CStr(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsCheckBoxChecked(checkBox As Object) As Boolean
        Return DirectCast(checkBox, CheckBox).Checked
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokePopulateTaskTypeRow(form As Object, first As Object, second As Object, third As Object, amount As Single, fourth As Object, fifth As Object)
        DirectCast(form, frmData).PopulateTaskTypeRow(DirectCast(first, String), DirectCast(second, String), DirectCast(third, String), amount, DirectCast(fourth, String), DirectCast(fifth, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FindProjectById(table As Object, id As Object) As Object
        Return DirectCast(table, MilaTra.WeldaLioDbDataSet.ProjectsDataTable).FindByProjectID(DirectCast(id, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetConfirmSavingItemForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmConfirmSavingItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTaskSavedLabel(form As Object) As Object
        Return DirectCast(form, frmConfirmSavingItem).lblTaskSaved
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ShowControl(control As Object)
        DirectCast(control, Control).Show()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConcatStrings(parts As Object) As Object
        Return String.Concat(DirectCast(parts, String()))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWaitCursor() As Object
        Return Cursors.WaitCursor
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCurrentCursor(newCursor As Object)
        System.Windows.Forms.Cursor.Current = DirectCast(newCursor, System.Windows.Forms.Cursor)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDefaultCursor() As Object
        Return Cursors.Default
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetRowValue(row As Object, columnName As Object, value As Object)
        DirectCast(row, DataRow).Item(DirectCast(columnName, String)) = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetActivityGrid(form As Object) As Object
        Return DirectCast(form, frmWeldaLioMain).DataGridViewActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeRefreshWeldaLio(form As Object)
        DirectCast(form, frmWeldaLioMain).RefreshWeldaLio()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function UpdateTasksList(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.TasksListTableAdapter).Update(DirectCast(table, MilaTra.WeldaLioDbDataSet.TasksListDataTable))
    End Function

    ''' <summary>
    ''' Same argument order rule as InvokePopulateTaskTypeRow, here for ReloadTaskTypeRow.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeReloadTaskTypeRow(form As Object, first As Object, second As Object, third As Object, amount As Single, fourth As Object, fifth As Object)
        DirectCast(form, frmData).ReloadTaskTypeRow(DirectCast(first, String), DirectCast(second, String), DirectCast(third, String), amount, DirectCast(fourth, String), DirectCast(fifth, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesProjectTabBox(form As Object) As Object
        Return DirectCast(form, frmBigPopUp).cBoxTasksTypesProjectTab
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsControlEnabled(control As Object) As Boolean
        Return DirectCast(control, Control).Enabled
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ReloadBigPopUpTasks(form As Object)
        DirectCast(form, frmBigPopUp).LoadProjectTabTaskTypes()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTaskStartAgoBox(form As Object) As Object
        Return DirectCast(form, frmBigPopUp).cBoxTaskStartAgo
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTaskStartHoursBox(form As Object) As Object
        Return DirectCast(form, frmBigPopUp).cBoxHoursTaskStartProject
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTaskStartMinutesBox(form As Object) As Object
        Return DirectCast(form, frmBigPopUp).cBoxMinutesTaskStartProject
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetColonFromToLabel(form As Object) As Object
        Return DirectCast(form, frmBigPopUp).lblColonFromToProject
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesAwayTabBox(form As Object) As Object
        Return DirectCast(form, frmBigPopUp).cBoxTasksTypesAwayTab
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub LoadBigPopUpProjects(form As Object)
        DirectCast(form, frmBigPopUp).LoadAwayTabTaskTypes()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesListTabBox(form As Object) As Object
        Return DirectCast(form, frmBigPopUp).cBoxExpensesListExpensesTab
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub LoadBigPopUpProjectList(form As Object)
        DirectCast(form, frmBigPopUp).LoadExpenseTypes()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function NewDataRow(table As Object) As Object
        Return DirectCast(table, DataTable).NewRow()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub AddDataRow(rows As Object, row As Object)
        DirectCast(rows, DataRowCollection).Add(DirectCast(row, DataRow))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeSaveChanges2(form As Object)
        DirectCast(form, frmData).SaveChanges()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlLeft(control As Object) As Integer
        Return DirectCast(control, Control).Left
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlTop(control As Object) As Integer
        Return DirectCast(control, Control).Top
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeSaveTaskType(form As Object, first As Object, second As Object, third As Object)
        DirectCast(form, frmData).SaveTaskType(DirectCast(first, String), DirectCast(second, String), DirectCast(third, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeUpdateTaskType(form As Object, first As Object, second As Object, third As Object)
        DirectCast(form, frmData).UpdateTaskType(DirectCast(first, String), DirectCast(second, String), DirectCast(third, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeValidateSelectionAndEdit(form As Object)
        DirectCast(form, frmData).ValidateSelectionAndEdit()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeEditTaskType(form As Object)
        DirectCast(form, frmData).EditTaskType()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeConfirmDeleteGeneralTaskType(form As Object)
        DirectCast(form, frmData).ConfirmDeleteGeneralTaskType()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeRefreshTaskTypes(form As Object)
        DirectCast(form, frmData).RefreshTaskTypes()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeBeginEditing(form As Object)
        DirectCast(form, frmData).BeginEditing()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillCurrencyByName(adapter As Object, table As Object, currencyName As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.CurrencyTableAdapter).FillByCurrencyName(DirectCast(table, MilaTra.WeldaLioDbDataSet.CurrencyDataTable), DirectCast(currencyName, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillCurrencyBySymbol(adapter As Object, table As Object, symbol As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.CurrencyTableAdapter).FillBySymbol(DirectCast(table, MilaTra.WeldaLioDbDataSet.CurrencyDataTable), DirectCast(symbol, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeSetCurrencyValues(form As Object, first As Object, second As Object)
        DirectCast(form, frmData).SetCurrencyValues(DirectCast(first, String), DirectCast(second, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeSetCurrencyRow(form As Object, first As Object, second As Object, third As Object)
        DirectCast(form, frmData).SetCurrencyRow(DirectCast(first, String), DirectCast(second, String), DirectCast(third, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeValidateSelection(form As Object)
        DirectCast(form, frmData).ValidateSelection()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadCurrencyDetails(form As Object)
        DirectCast(form, frmData).LoadCurrencyDetails()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeDeleteCurrency(form As Object)
        DirectCast(form, frmData).DeleteCurrency()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillProjectsByCurrencyName(adapter As Object, table As Object, currencyName As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter).FillByCurrencyName(DirectCast(table, MilaTra.WeldaLioDbDataSet.ProjectsDataTable), DirectCast(currencyName, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeRefreshSelection(form As Object)
        DirectCast(form, frmData).RefreshSelection()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeBeginNewCurrency(form As Object)
        DirectCast(form, frmData).BeginNewCurrency()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function UpdateCurrency(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.CurrencyTableAdapter).Update(DirectCast(table, MilaTra.WeldaLioDbDataSet.CurrencyDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsExpensesTable(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).ProjectsExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillExpensesTypesByDescription(adapter As Object, table As Object, description As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.ExpensesTypesTableAdapter).FillByExpenseTypeDescription(DirectCast(table, MilaTra.WeldaLioDbDataSet.ExpensesTypesDataTable), DirectCast(description, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeAddExpenseType(form As Object, first As Object, second As Object, third As Object, fourth As Object)
        DirectCast(form, frmData).AddExpenseType(DirectCast(first, String), DirectCast(second, String), DirectCast(third, String), DirectCast(fourth, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeUpdateExpenseType(form As Object, first As Object, second As Object, third As Object, fourth As Object)
        DirectCast(form, frmData).UpdateExpenseType(DirectCast(first, String), DirectCast(second, String), DirectCast(third, String), DirectCast(fourth, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ShowMessage(text As Object, caption As Object, buttons As MessageBoxButtons) As DialogResult
        Return MessageBox.Show(DirectCast(text, String), DirectCast(caption, String), buttons)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillProjectsExpensesByDescription(adapter As Object, table As Object, description As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.ProjectsExpensesTableAdapter).FillByExpenseTypeDescription(DirectCast(table, MilaTra.WeldaLioDbDataSet.ProjectsExpensesDataTable), DirectCast(description, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillProjectsExpenses(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.ProjectsExpensesTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.ProjectsExpensesDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function UpdateProjectsExpenses(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.ProjectsExpensesTableAdapter).Update(DirectCast(table, MilaTra.WeldaLioDbDataSet.ProjectsExpensesDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMainProjectsExpensesTableAdapter(form As Object) As Object
        Return DirectCast(form, frmWeldaLioMain).ProjectsExpensesTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeValidateSingleRowSelection(form As Object)
        DirectCast(form, frmData).ValidateSingleRowSelection()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeRefreshExpenseTypes(form As Object)
        DirectCast(form, frmData).RefreshExpenseTypes()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeDeleteExpenseType(form As Object)
        DirectCast(form, frmData).DeleteExpenseType()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillProjectsExpensesByExpenseTypeId(adapter As Object, table As Object, expenseTypeId As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.ProjectsExpensesTableAdapter).FillByExpenseTypeID(DirectCast(table, MilaTra.WeldaLioDbDataSet.ProjectsExpensesDataTable), DirectCast(expenseTypeId, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeApplyChanges(form As Object)
        DirectCast(form, frmData).ApplyChanges()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeBeginNewExpenseType(form As Object)
        DirectCast(form, frmData).BeginNewExpenseType()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function UpdateExpensesTypes(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.ExpensesTypesTableAdapter).Update(DirectCast(table, MilaTra.WeldaLioDbDataSet.ExpensesTypesDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetStringLength(text As Object) As Integer
        Return DirectCast(text, String).Length
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function InvokeReadSelection(form As Object) As Object
        Return DirectCast(form, frmData).ReadSelection()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillEmployeesById(adapter As Object, table As Object, employeeId As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter).FillByEmployeeID(DirectCast(table, MilaTra.WeldaLioDbDataSet.EmployeesDataTable), DirectCast(employeeId, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillEmployeesByName(adapter As Object, table As Object, employeeName As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter).FillByEmployeeName(DirectCast(table, MilaTra.WeldaLioDbDataSet.EmployeesDataTable), DirectCast(employeeName, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeAddEmployee(form As Object, first As Object, second As Object, third As Object, fourth As Object)
        DirectCast(form, frmData).AddEmployee(DirectCast(first, String), DirectCast(second, String), DirectCast(third, String), DirectCast(fourth, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillTasksListByEmployeeId(adapter As Object, table As Object, employeeId As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.TasksListTableAdapter).FillByEmployeeID(DirectCast(table, MilaTra.WeldaLioDbDataSet.TasksListDataTable), DirectCast(employeeId, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillProjectsExpensesByEmployeeId(adapter As Object, table As Object, employeeId As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.ProjectsExpensesTableAdapter).FillByEmployeeID(DirectCast(table, MilaTra.WeldaLioDbDataSet.ProjectsExpensesDataTable), DirectCast(employeeId, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCharAt(text As Object, index As Integer) As Char
        Return DirectCast(text, String).Chars(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CharToText(value As Char) As Object
        Return CStr(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeUpdateEmployee(form As Object, first As Object, second As Object, third As Object, fourth As Object, fifth As Object)
        DirectCast(form, frmData).UpdateEmployee(DirectCast(first, String), DirectCast(second, String), DirectCast(third, String), DirectCast(fourth, String), DirectCast(fifth, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectForm(forms As Object) As Object
        ' Like the other My.Forms getter, this creates the frmProject default instance when it
        ' does not yet exist.
        Return DirectCast(forms, My.MyProject.MyForms).frmProject
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeSyncProjectRows(form As Object)
        ' Runs SyncProjectRows on the given frmProject.
        DirectCast(form, frmProject).SyncProjectRows()
    End Sub

    ''' <summary>
    ''' Passes length and flag unchanged to FindComputerName on the clsFindComputerName instance.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FindComputerInfo(finder As Object, length As Integer, flag As Boolean) As Object
        Return DirectCast(finder, clsFindComputerName).FindComputerName(length, flag)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetArrayValue(array As Object, value As Object, index As Integer)
        ' Array.SetValue stores into a one-dimensional array at a zero-based index; a value the
        ' element type cannot hold throws InvalidCastException.
        DirectCast(array, Array).SetValue(value, index)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetArrayValue(array As Object, index As Integer) As Object
        ' Reads back an element the same way SetArrayValue stores it, returning it boxed.
        Return DirectCast(array, Array).GetValue(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeConfirmSingleRowSelection(form As Object)
        DirectCast(form, frmData).ConfirmSingleRowSelection()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadEmployeeDetails(form As Object)
        DirectCast(form, frmData).LoadEmployeeDetails()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeDeleteEmployee(form As Object)
        DirectCast(form, frmData).DeleteEmployee()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeeProjectsLabel(form As Object) As Object
        ' These three getters return the employee-name labels of the projects, away and expenses
        ' tabs of frmBigPopUp; GetLabelText reads their text.
        Return DirectCast(form, frmBigPopUp).lblEmployeeNameProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelText(label As Object) As Object
        ' Returns the label's Text property boxed as Object.
        Return DirectCast(label, Label).Text
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeeAwayLabel(form As Object) As Object
        Return DirectCast(form, frmBigPopUp).lblEmployeeNameAway
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeeExpensesLabel(form As Object) As Object
        Return DirectCast(form, frmBigPopUp).lblEmployeeNameExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeDeleteSelectedEmployee(form As Object)
        DirectCast(form, frmData).DeleteSelectedEmployee()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeInitializeEmployeeControls(form As Object)
        DirectCast(form, frmData).InitializeEmployeeControls()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function UpdateEmployees(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter).Update(DirectCast(table, MilaTra.WeldaLioDbDataSet.EmployeesDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ParseInteger(text As Object) As Integer
        Return CInt(DirectCast(text, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadDataViewRows(form As Object)
        DirectCast(form, frmData).LoadDataViewRows()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSortedColumn(grid As Object) As Object
        ' SortedColumn is Nothing while the grid is unsorted, and GetSortOrder then reports
        ' SortOrder.None. Read both before clearing rows so the sort can be applied again.
        Return DirectCast(grid, DataGridView).SortedColumn
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSortOrder(grid As Object) As SortOrder
        Return DirectCast(grid, DataGridView).SortOrder
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ClearGridRows(rows As Object)
        ' Clear empties the grid's own row collection; it throws InvalidOperationException if the
        ' grid is bound to a data source.
        DirectCast(rows, DataGridViewRowCollection).Clear()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRowValueAt(row As Object, index As Integer) As Object
        ' Reads a column value by zero-based position; a null database value comes back as
        ' DBNull.Value, not Nothing.
        Return DirectCast(row, DataRow).Item(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FindEmployeeById(table As Object, id As Object) As Object
        ' FindByEmployeeID and FindByTaskTypeID search only the rows already loaded and return
        ' Nothing when the key is absent.
        Return DirectCast(table, MilaTra.WeldaLioDbDataSet.EmployeesDataTable).FindByEmployeeID(DirectCast(id, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FindTaskTypeById(table As Object, id As Object) As Object
        Return DirectCast(table, MilaTra.WeldaLioDbDataSet.TasksTypesDataTable).FindByTaskTypeID(DirectCast(id, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ToDateValue(value As Object) As Date
        ' CDate parses strings with the current culture and throws InvalidCastException for text
        ' it cannot read as a date.
        Return CDate(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function DateToText(value As Date) As Object
        ' CStr prints only the date part when the time is midnight, so #3/4/2020# becomes
        ' "3/4/2020" under US settings rather than including "12:00:00 AM".
        Return CStr(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function AddGridRow(rows As Object, values As Object) As Integer
        ' The values fill the new row's cells in column order, and the call returns the index of
        ' the added row.
        Return DirectCast(rows, DataGridViewRowCollection).Add(DirectCast(values, Object()))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeSaveRate(form As Object)
        DirectCast(form, frmData).SaveRate()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeInitializeControls(form As Object)
        DirectCast(form, frmData).InitializeControls()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeConfirmDelete(form As Object)
        DirectCast(form, frmData).ConfirmDelete()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGridRowAt(rows As Object, index As Integer) As Object
        Return DirectCast(rows, DataGridViewRowCollection)(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRowCells(row As Object) As Object
        Return DirectCast(row, DataGridViewRow).Cells
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCellAt(cells As Object, index As Integer) As Object
        Return DirectCast(cells, DataGridViewCellCollection)(index)
    End Function

End Class
