Imports System.Runtime.CompilerServices

Partial Public Class frmProject
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every method in this part of frmProject is marked NoInlining, so the JIT keeps it as its own
    ''' call frame and never folds it into the caller. Most take and return Object and cast with
    ''' DirectCast where the member is used. A value of the wrong runtime type therefore raises
    ''' InvalidCastException inside the wrapper, not at the call site. Nothing passes the cast and
    ''' fails only when a member is accessed.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFormsCollection() As Object
        ' The My.Forms collection is returned untyped, and each of the form accessors below casts
        ' it back to My.MyProject.MyForms before it reads a form.
        Return My.Forms
    End Function

    ''' <summary>
    ''' Reading a form property of My.Forms returns that form's default instance. It creates a new
    ''' instance if none exists or the last one was disposed, so each of these form accessors can
    ''' construct a form as a side effect.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBigPopUpForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmBigPopUp
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMainForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmMain
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWeldaLioMainForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmWeldaLioMain
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmData
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetApplicationSettingsForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmApplicationSettings
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPleaseWaitForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmPleaseWait
    End Function

    ''' <summary>
    ''' LinkLabelSetProjectIdAndOrder_LinkClicked passes this default instance to SetControlVisible,
    ''' so the first click can also be what creates the form.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectIdAndOrderForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmProjectIdAndOrder
    End Function

    ''' <summary>
    ''' GetMyApplication, GetAppInfo and GetDirectoryPath are meant to be chained. First comes the
    ''' application object, then its assembly information, then the folder that holds the assembly,
    ''' each passed untyped to the next.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMyApplication() As Object
        Return My.Application
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAppInfo(application As Object) As Object
        ' The cast succeeds because My.Application derives from ApplicationBase. Any other object
        ' passed here throws InvalidCastException.
        Return DirectCast(application, Microsoft.VisualBasic.ApplicationServices.ApplicationBase).Info
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDirectoryPath(info As Object) As Object
        Return DirectCast(info, Microsoft.VisualBasic.ApplicationServices.AssemblyInfo).DirectoryPath
    End Function

    ''' <summary>
    ''' VB's &amp; treats a Nothing string as empty, so ConcatStrings("abc", Nothing) gives "abc". A
    ''' boxed number or any other non-String throws InvalidCastException instead of being converted.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConcatStrings(first As Object, second As Object) As Object
        Return DirectCast(first, String) & DirectCast(second, String)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ShowContextHelp(parent As Object, url As Object, navigator As HelpNavigator, parameter As Object)
        ' Help.ShowHelp opens the help file or URL in url. navigator picks the view, such as
        ' contents, index or a topic, and parameter carries the keyword or topic that view needs.
        ' parent must be a Control.
        Help.ShowHelp(DirectCast(parent, Control), DirectCast(url, String), navigator, parameter)
    End Sub

    ''' <summary>
    ''' This is the data set that the table accessors and Fill helpers below work on. The manager
    ''' combo box handlers look it up again through this accessor on every event.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWeldaLioDbDataSet(form As Object) As Object
        Return DirectCast(form, frmProject).WeldaLioDbDataSet1
    End Function

    ''' <summary>
    ''' The adapter accessors return the instances held by this form and do not create new ones.
    ''' Each Fill or Update helper expects the adapter of its own table, and an adapter for another
    ''' table throws InvalidCastException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsTableAdapter(form As Object) As Object
        Return DirectCast(form, frmProject).ProjectsTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesTableAdapter(form As Object) As Object
        Return DirectCast(form, frmProject).EmployeesTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAssignEmployeesTableAdapter(form As Object) As Object
        Return DirectCast(form, frmProject).AssignEmployeesToProjectsTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientsTableAdapter(form As Object) As Object
        Return DirectCast(form, frmProject).ClientsTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyTableAdapter(form As Object) As Object
        Return DirectCast(form, frmProject).CurrencyTableAdapter1
    End Function

    ''' <summary>
    ''' The argument must be the whole data set from GetWeldaLioDbDataSet, not a table. The typed
    ''' table returned is the same object the Fill helpers load rows into.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesTable(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).Employees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyTable(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).Currency
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillEmployees(adapter As Object, table As Object) As Integer
        ' Fill runs the adapter's select query into the given table and returns the number of rows
        ' loaded. The adapter and the table must be the Employees pair, or the cast throws.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.EmployeesDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillEmployeesByManagerStatus(adapter As Object, table As Object) As Integer
        ' This runs a second query of the same adapter into the same Employees table. Which rows
        ' the table holds afterwards depends on which of this and FillEmployees ran last, and on
        ' the adapter's ClearBeforeFill setting. The manager combo box handlers discard the
        ' returned count.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter).FillByManagerStatus(DirectCast(table, MilaTra.WeldaLioDbDataSet.EmployeesDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillCurrencyTable(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.CurrencyTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.CurrencyDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function UpdateProjectsTable(adapter As Object, table As Object) As Integer
        ' Update writes each Added, Modified and Deleted row of the Projects table to the database
        ' and returns the number of rows affected. Saved rows are accepted afterwards, so a second
        ' call with no new edits returns 0. A row whose command affects no record raises
        ' DBConcurrencyException.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter).Update(DirectCast(table, MilaTra.WeldaLioDbDataSet.ProjectsDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataTableRows(table As Object) As Object
        ' The returned Rows collection is live. Rows added later through AddDataRow show up in
        ' GetDataRowCount and GetDataRowAt on the same object without fetching it again.
        Return DirectCast(table, DataTable).Rows
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataRowAt(rows As Object, index As Integer) As Object
        ' The index runs from 0 to count minus 1. For example, with 3 rows an index of 3 throws
        ' IndexOutOfRangeException.
        Return DirectCast(rows, DataRowCollection)(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataRowCount(rows As Object) As Integer
        Return DirectCast(rows, DataRowCollection).Count
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectCount(table As Object) As Integer
        ' The typed Count equals Rows.Count, but this cast accepts only a ProjectsDataTable.
        ' GetAssignmentCount casts to the base DataTable instead and so counts any table.
        Return DirectCast(table, MilaTra.WeldaLioDbDataSet.ProjectsDataTable).Count
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAssignmentCount(table As Object) As Integer
        Return DirectCast(table, DataTable).Rows.Count
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataRowValue(row As Object, columnName As Object) As Object
        ' A database null comes back as DBNull.Value, not Nothing, and passing it to
        ' ConvertObjectToString throws InvalidCastException. A column name the table does not have
        ' throws ArgumentException.
        Return DirectCast(row, DataRow)(DirectCast(columnName, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRowValueAt(row As Object, index As Integer) As Object
        ' This is the same read by zero-based column position, following the order of the table's
        ' columns.
        Return DirectCast(row, DataRow)(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetRowFieldValue(row As Object, columnName As Object, value As Object)
        ' Writing a field of a row already in a table marks it Modified, or leaves it Added. That
        ' row state is what UpdateProjectsTable later acts on. A value that does not fit the
        ' column's type makes the assignment throw.
        DirectCast(row, DataRow)(DirectCast(columnName, String)) = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CreateNewRow(table As Object) As Object
        ' NewRow returns a detached row with the table's columns and defaults. GetDataRowCount and
        ' UpdateProjectsTable do not see it until AddDataRow puts it in the table. The usual order
        ' is CreateNewRow, then SetRowFieldValue for each field, then AddDataRow, so constraints
        ' are checked on the completed row.
        Return DirectCast(table, DataTable).NewRow()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub AddDataRow(rows As Object, row As Object)
        ' Constraints are checked at this moment. A primary key already in the table raises
        ' ConstraintException, and a row that belongs to another table raises ArgumentException.
        DirectCast(rows, DataRowCollection).Add(DirectCast(row, DataRow))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CloneObjectValue(value As Object) As Object
        ' GetObjectValue returns a boxed copy for a boxed value type such as Integer or Date. For
        ' a reference type such as a DataRow or a String it returns the same reference, so nothing
        ' is duplicated.
        Return System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertObjectToString(value As Object) As String
        ' CStr of DBNull.Value throws InvalidCastException. A boxed number is formatted with the
        ' current culture, so 2.5 becomes "2,5" where the comma is the decimal separator.
        Return CStr(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ClearListItems(list As Object)
        DirectCast(list, ArrayList).Clear()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function AddListItem(list As Object, item As Object) As Integer
        ' ArrayList.Add returns the index of the new item, for example 0 for the first item after
        ' ClearListItems.
        Return DirectCast(list, ArrayList).Add(item)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetListItemAt(list As Object, index As Integer) As Object
        ' An index below 0 or at or above the list's count throws ArgumentOutOfRangeException.
        Return DirectCast(list, ArrayList)(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboBoxItems(combo As Object) As Object
        Return DirectCast(combo, ComboBox).Items
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ClearComboBoxItems(items As Object)
        DirectCast(items, ComboBox.ObjectCollection).Clear()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function AddComboBoxItem(items As Object, item As Object) As Integer
        ' Add returns the item's position. On a Sorted combo box that is its sorted place, not
        ' always count minus 1. Adding Nothing throws ArgumentNullException.
        Return DirectCast(items, ComboBox.ObjectCollection).Add(item)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboItemCount(items As Object) As Integer
        Return DirectCast(items, ComboBox.ObjectCollection).Count
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboItemAt(items As Object, index As Integer) As Object
        ' An index outside 0 to count minus 1 throws ArgumentOutOfRangeException. A -1 from
        ' GetSelectedIndex counts as outside.
        Return DirectCast(items, ComboBox.ObjectCollection)(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboSelectedItem(combo As Object) As Object
        ' SelectedItem is Nothing when no list entry is selected, even if the user has typed text.
        ' GetComboText reads that edit text instead, and it is what the drop-down handlers capture
        ' and restore.
        Return DirectCast(combo, ComboBox).SelectedItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboText(combo As Object) As String
        Return DirectCast(combo, ComboBox).Text
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSelectedIndex(combo As Object) As Integer
        ' SelectedIndex is -1 when nothing is selected, so check it before using it as an index.
        Return DirectCast(combo, ComboBox).SelectedIndex
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsControlEnabled(control As Object) As Boolean
        ' Enabled reads False when any parent container is disabled, not only when this control's
        ' own flag is off.
        Return DirectCast(control, Control).Enabled
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetToolStripItemVisible(item As Object, value As Boolean)
        DirectCast(item, ToolStripItem).Visible = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTopMost(form As Object, value As Boolean)
        ' A TopMost form stays above all non-topmost windows, even while another application is
        ' active.
        DirectCast(form, Form).TopMost = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetWindowState(form As Object, state As FormWindowState)
        DirectCast(form, Form).WindowState = state
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWindowState(form As Object) As FormWindowState
        Return DirectCast(form, Form).WindowState
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub CloseForm(form As Object)
        ' Close raises FormClosing, whose handlers can cancel it, so the form may still be open
        ' when this returns. A form shown modelessly is disposed on close, and a later My.Forms
        ' read then builds a new instance.
        DirectCast(form, Form).Close()
    End Sub

    ''' <summary>
    ''' The End statement stops the process at once. FormClosing and FormClosed handlers do not run,
    ''' and Dispose is not called on open forms, so data set edits not yet written by
    ''' UpdateProjectsTable are lost.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub EndApplication()
        End
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRichTextContent(richTextBox As Object) As String
        ' Only the plain text is returned, and the rich text formatting is dropped.
        Return DirectCast(richTextBox, RichTextBox).Text
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetDateTimePickerValue(picker As Object, value As Date)
        ' A value outside the picker's MinDate to MaxDate range throws
        ' ArgumentOutOfRangeException. A value that differs from the current one raises
        ' ValueChanged.
        DirectCast(picker, DateTimePicker).Value = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPickerDate(picker As Object) As Date
        Return DirectCast(picker, DateTimePicker).Value
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckState(checkBox As Object) As CheckState
        Return DirectCast(checkBox, CheckBox).CheckState
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCheckBoxCheckState(checkBox As Object, state As CheckState)
        DirectCast(checkBox, CheckBox).CheckState = state
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsChecked(checkBox As Object) As Boolean
        ' Checked is True for both Checked and Indeterminate. Use GetCheckState to tell them
        ' apart.
        Return DirectCast(checkBox, CheckBox).Checked
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetChecked(checkBox As Object, value As Boolean)
        ' SetChecked(True) sets CheckState to Checked and SetChecked(False) sets it to Unchecked,
        ' clearing any Indeterminate state.
        DirectCast(checkBox, CheckBox).Checked = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTaskTypesPanel(dataForm As Object) As Object
        ' This and the next three accessors cast to one specific form type. Pass the instance
        ' returned by GetDataForm, GetMainForm or GetBigPopUpForm, since any other form throws
        ' InvalidCastException.
        Return DirectCast(dataForm, frmData).PanelTasksTypes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNotifyIcon(mainForm As Object) As Object
        Return DirectCast(mainForm, frmMain).NotifyIcon1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectListComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).cBoxProjectListProjectTab
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SelectDataPanel(dataForm As Object, panelName As Object)
        DirectCast(dataForm, frmData).ShowPanel(DirectCast(panelName, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CompareDates(first As Date, second As Date) As Integer
        ' Date.Compare returns a negative number, 0 or a positive number. It compares ticks only
        ' and ignores Kind, so a local and a UTC value with the same clock reading compare equal.
        Return Date.Compare(first, second)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CompareTextValues(first As Object, second As Object, textCompare As Boolean) As Integer
        ' StrComp returns -1, 0 or 1 and treats Nothing as an empty string. With textCompare True,
        ' "abc" and "ABC" give 0. With False they give 1, because lowercase letters come after
        ' uppercase in binary order. CompareStrings returns the same results for the same
        ' arguments.
        Return StrComp(DirectCast(first, String), DirectCast(second, String), If(textCompare, CompareMethod.Text, CompareMethod.Binary))
    End Function

    ' Val, not CSng: the zeros that RefreshBillingDisplay and CalculateProjectProgress write into the number
    ' boxes (some read-only) are hidden-string tokens at run time (StringDecoder returns them unchanged), and
    ' SaveTimeRecord parses them without a Try.
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ParseFloatText(text As Object) As Single
        ' Val reads only the leading number, skips spaces and always uses a period as the decimal
        ' separator. For example, "12.5 h" gives 12.5, "1 000" gives 1000, "3,5" gives 3 and "abc"
        ' gives 0.
        Return CSng(Val(DirectCast(text, String)))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ParseIntegerText(text As Object) As Integer
        ' CInt of a string follows the current culture and rounds halves to even. With a period
        ' separator, "2.5" gives 2 and "3.5" gives 4. Empty or non-numeric text throws
        ' InvalidCastException, and a value beyond the Integer range throws OverflowException.
        Return CInt(DirectCast(text, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function RoundDouble(value As Double, digits As Integer) As Double
        ' Math.Round rounds halves to even by default, so RoundDecimal(2.345D, 2) gives 2.34 and
        ' 2.355D gives 2.36. digits must be 0 to 15 for Double and 0 to 28 for Decimal, or
        ' ArgumentOutOfRangeException is thrown.
        Return Math.Round(value, digits)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function RoundDecimal(value As Decimal, digits As Integer) As Decimal
        Return Math.Round(value, digits)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function DecimalToFloat(value As Decimal) As Single
        ' Single keeps about seven significant digits, so 123456.789D becomes about 123456.8.
        Return CSng(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function TruncateFloat(value As Single) As Single
        ' Int rounds toward negative infinity, so 2.7 gives 2 but -2.3 gives -3. It does not cut
        ' off toward zero the way Fix does.
        Return Int(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function RoundToWhole(value As Single) As Double
        ' The Single is widened to Double and rounded half to even, so 2.5 gives 2 and 3.5 gives
        ' 4. The result stays a Double.
        Return Math.Round(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function NextRandomValue() As Single
        ' Rnd returns a value that is at least 0 and below 1, so Int(NextRandomValue() * 6) lies
        ' between 0 and 5.
        Return Rnd()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SeedRandom()
        ' Randomize seeds Rnd from the system timer. Without it, Rnd repeats the same sequence on
        ' every run.
        Randomize()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function LongToText(value As Long) As String
        ' A Long is formatted without group separators, for example -1234 as "-1234".
        Return CStr(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ShowMsgBox(prompt As Object, style As MsgBoxStyle, title As Object) As MsgBoxResult
        ' The result is the button the user pressed, for example MsgBoxResult.Yes under the YesNo
        ' style.
        Return MsgBox(prompt, style, title)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadProjectFields(form As Object)
        ' InvokeLoadProjectFields and InvokeUpdateProjectRows are the reload steps the two
        ' drop-down handlers run between capturing and restoring the combo box text.
        DirectCast(form, frmProject).LoadProjectFields()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeSyncProjectRows(form As Object)
        DirectCast(form, frmProject).SyncProjectRows()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeUpdateProjectRows(form As Object)
        DirectCast(form, frmProject).UpdateProjectRows()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeProjectLoadCurrencies(form As Object)
        DirectCast(form, frmProject).LoadCurrencies()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeRefreshBillingDisplay(form As Object)
        DirectCast(form, frmProject).RefreshBillingDisplay()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadProjectDetails(form As Object)
        DirectCast(form, frmProject).LoadProjectDetails()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsProjectValid(form As Object) As Boolean
        ' The result is ValidateForm's result, passed through unchanged.
        Return DirectCast(form, frmProject).ValidateForm()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeSaveTimeRecord(form As Object)
        DirectCast(form, frmProject).SaveTimeRecord()
    End Sub

    ''' <summary>
    ''' All nineteen arguments are positional and must follow the target's order. Each string
    ''' argument is cast with DirectCast, so Nothing passes through, but a non-String throws before
    ''' the target runs. InvokePopulateProjectRow takes the same list and calls PopulateProjectRow.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeFillProjectRow(form As Object, projectId As Object, projectName As Object, startDate As Date, clientId As Object, currency As Object, billingType As Object, price As Single, interval As Object, status As Object, statusDate As Date, estimation As Single, totalHours As Single, totalExpenses As Single, alertIfExceeds As Boolean, remarks As Object, projectManager As Object, projectGroup As Object, orderNumber As Object)
        DirectCast(form, frmProject).FillProjectRow(DirectCast(projectId, String), DirectCast(projectName, String), startDate, DirectCast(clientId, String), DirectCast(currency, String), DirectCast(billingType, String), price, DirectCast(interval, String), DirectCast(status, String), statusDate, estimation, totalHours, totalExpenses, alertIfExceeds, DirectCast(remarks, String), DirectCast(projectManager, String), DirectCast(projectGroup, String), DirectCast(orderNumber, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokePopulateProjectRow(form As Object, projectId As Object, projectName As Object, startDate As Date, clientId As Object, currency As Object, billingType As Object, price As Single, interval As Object, status As Object, statusDate As Date, estimation As Single, totalHours As Single, totalExpenses As Single, alertIfExceeds As Boolean, remarks As Object, projectManager As Object, projectGroup As Object, orderNumber As Object)
        DirectCast(form, frmProject).PopulateProjectRow(DirectCast(projectId, String), DirectCast(projectName, String), startDate, DirectCast(clientId, String), DirectCast(currency, String), DirectCast(billingType, String), price, DirectCast(interval, String), DirectCast(status, String), statusDate, estimation, totalHours, totalExpenses, alertIfExceeds, DirectCast(remarks, String), DirectCast(projectManager, String), DirectCast(projectGroup, String), DirectCast(orderNumber, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeUpdateControlEnabledState(form As Object)
        ' A Nothing sender and EventArgs.Empty are passed, so cBoxCurrency_TextChanged can reuse
        ' the handler with no event of its own. The handler must not depend on its sender.
        DirectCast(form, frmProject).UpdateControlEnabledState(Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Each of these five wrappers calls the frmWeldaLioMain method named in its body, which
    ''' differs from the wrapper's own name. When tracing a call, follow the body, and pass the
    ''' instance from GetWeldaLioMainForm.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeSyncTextValues(mainWindow As Object)
        DirectCast(mainWindow, frmWeldaLioMain).LoadFilterLists()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeRunStartupSequence(mainWindow As Object)
        DirectCast(mainWindow, frmWeldaLioMain).ReloadProjectsReport()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeUpdateViewState(mainWindow As Object)
        DirectCast(mainWindow, frmWeldaLioMain).ShowActivityReport()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeRestoreWindowState(mainWindow As Object)
        DirectCast(mainWindow, frmWeldaLioMain).ReloadExpensesReport()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeRefreshActivityStatus(mainWindow As Object)
        DirectCast(mainWindow, frmWeldaLioMain).ApplyActivityClientMode()
    End Sub

    ''' <summary>
    ''' The control accessors read the field at call time. After a Set... setter replaces a control
    ''' on a form, they return the new control, and they return Nothing if the field was set to
    ''' Nothing.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAlertExceedsCheckBox(form As Object) As Object
        Return DirectCast(form, frmProject).chkAlertExceeds
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBillingTypeComboBox(form As Object) As Object
        Return DirectCast(form, frmProject).cBoxBillingType
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCBoxProjectManager(form As Object) As Object
        Return DirectCast(form, frmProject).cBoxProjectManager
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientNameComboBox(form As Object) As Object
        Return DirectCast(form, frmProject).cBoxClientName
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyComboBox(form As Object) As Object
        Return DirectCast(form, frmProject).cBoxCurrency
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSetProjectIdAndOrderLinkLabel(form As Object) As Object
        Return DirectCast(form, frmProject).LinkLabelSetProjectIdAndOrder
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesToolStripMenuItem(form As Object) As Object
        Return DirectCast(form, frmProject).ToolStripMenuItemEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEstimationDeviationTextBox(form As Object) As Object
        Return DirectCast(form, frmProject).txtBoxEstimationDeviation
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEstimationTimeTextBox(form As Object) As Object
        Return DirectCast(form, frmProject).txtEstimationTime
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesCurrencyLabel(form As Object) As Object
        Return DirectCast(form, frmProject).lblExpensesCurrency
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFixedPriceCurrencyLabel(form As Object) As Object
        Return DirectCast(form, frmProject).lblFixedPriceCurrency
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFixedPriceTextBox(form As Object) As Object
        Return DirectCast(form, frmProject).txtBoxFixedPrice
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetIntervalComboBox(form As Object) As Object
        Return DirectCast(form, frmProject).ComboBoxInterval
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelProjectManagerNotExist(form As Object) As Object
        Return DirectCast(form, frmProject).LabelProjectManagerNotExist
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLblBalanceCurrency(form As Object) As Object
        Return DirectCast(form, frmProject).lblBalanceCurrency
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLblBillingCurrency(form As Object) As Object
        Return DirectCast(form, frmProject).lblBillingCurrency
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelFixedPrice(form As Object) As Object
        Return DirectCast(form, frmProject).PanelFixedPrice
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelPerHour(form As Object) As Object
        Return DirectCast(form, frmProject).PanelPerHour
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelRetainer(form As Object) As Object
        Return DirectCast(form, frmProject).PanelRetainer
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPerHourCurrencyLabel(form As Object) As Object
        Return DirectCast(form, frmProject).lblPerHourCurrency
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPricePerHourTextBox(form As Object) As Object
        Return DirectCast(form, frmProject).txtBoxPricePerHour
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectStatusComboBox(form As Object) As Object
        Return DirectCast(form, frmProject).cBoxProjectStatus
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsSelectionComboBox(form As Object) As Object
        Return DirectCast(form, frmProject).cBoxProjectsSelection
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRemarksRichTextBox(form As Object) As Object
        Return DirectCast(form, frmProject).RichTextBoxRemarks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRetainerCurrencyLabel(form As Object) As Object
        Return DirectCast(form, frmProject).lblRetainerCurrency
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRetainerPriceTextBox(form As Object) As Object
        Return DirectCast(form, frmProject).textBoxRetainerPrice
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetStartDateTimePicker(form As Object) As Object
        Return DirectCast(form, frmProject).DatePickerStartDate
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetStatusDateTimePicker(form As Object) As Object
        Return DirectCast(form, frmProject).DateTimePickerStatusDate
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimeLeftToEstimationTextBox(form As Object) As Object
        Return DirectCast(form, frmProject).txtBoxTimeLeftToEstimation
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTotalExpensesTextBox(form As Object) As Object
        Return DirectCast(form, frmProject).TextBoxTotalExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTotalTimeUntilNowTextBox(form As Object) As Object
        Return DirectCast(form, frmProject).txtTotalTimeUntilNow
    End Function

    ''' <summary>
    ''' These three read panels of the main window, so the argument must be a frmWeldaLioMain, such
    ''' as the one from GetWeldaLioMainForm.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetActivityPanel(target As Object) As Object
        Return DirectCast(target, frmWeldaLioMain).PanelActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesPanel(target As Object) As Object
        Return DirectCast(target, frmWeldaLioMain).PanelExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsPanel(target As Object) As Object
        Return DirectCast(target, frmWeldaLioMain).PanelProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrentDateTime() As Date
        ' This returns local time, not UTC, and two calls can differ. Read it once when several
        ' fields must carry the same moment.
        Return DateTime.Now
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CompareStrings(first As Object, second As Object, textCompare As Boolean) As Integer
        Return StrComp(DirectCast(first, String), DirectCast(second, String), If(textCompare, CompareMethod.Text, CompareMethod.Binary))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertFloatToString(value As Single) As String
        ' CStr formats a Single with the current culture and up to about seven significant digits,
        ' so 2.5F becomes "2,5" where the comma is the decimal separator.
        Return CStr(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub DisposeComponent(target As Object)
        ' Component.Dispose removes the component from its container and raises Disposed. For a
        ' control it also destroys the window handle.
        DirectCast(target, System.ComponentModel.Component).Dispose()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsControlVisible(control As Object) As Boolean
        ' Visible reads False while any parent is hidden, even right after
        ' SetControlVisible(True).
        Return DirectCast(control, Control).Visible
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlVisible(control As Object, value As Boolean)
        DirectCast(control, Control).Visible = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlEnabled(control As Object, value As Boolean)
        ' Disabling a container makes Enabled read False on every control inside it.
        DirectCast(control, Control).Enabled = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboBoxText(combo As Object, value As Object)
        ' Setting a different text raises TextChanged. When the handlers in this class are
        ' attached, setting it on cBoxProjectManager hides LabelProjectManagerNotExist, and
        ' setting it on cBoxCurrency runs InvokeUpdateControlEnabledState.
        DirectCast(combo, ComboBox).Text = DirectCast(value, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboBoxSelectedItem(combo As Object, item As Object)
        DirectCast(combo, ComboBox).SelectedItem = item
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetLabelText(label As Object, value As Object)
        ' The cast is to Control, not Label, so this sets the text of any control passed in.
        DirectCast(label, Control).Text = DirectCast(value, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxText(textBox As Object) As String
        Return DirectCast(textBox, TextBox).Text
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTextBoxText(textBox As Object, value As Object)
        DirectCast(textBox, TextBox).Text = DirectCast(value, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetRichTextBoxText(richTextBox As Object, value As Object)
        ' RichTextBox does not derive from TextBox, so it needs its own setter. SetTextBoxText
        ' would throw InvalidCastException for it.
        DirectCast(richTextBox, RichTextBox).Text = DirectCast(value, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FindDataRow(rows As Object, key As Object) As Object
        ' Find looks rows up by the table's primary key and returns Nothing when no row matches. A
        ' table with no primary key throws MissingPrimaryKeyException.
        Return DirectCast(rows, DataRowCollection).Find(key)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsTable(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).Projects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientsTable(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).Clients
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAssignEmployeesToProjectsTable(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).AssignEmployeesToProjects
    End Function

    ''' <summary>
    ''' Like the other Fill helpers, this loads rows into the matching typed table and returns how
    ''' many were loaded. Each adapter must be paired with its own table type.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillProjects(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.ProjectsDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillClientsTable(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.ClientsTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.ClientsDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillAssignEmployeesToProjects(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.AssignEmployeesToProjectsTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.AssignEmployeesToProjectsDataTable))
    End Function

End Class
