' Shared one-call helpers that let loosely typed callers reach forms, controls, typed data tables,
' table adapters, SQLite connections, the My.Forms default instances and VB runtime conversions
' and random functions. Each helper takes its arguments as Object, casts them with DirectCast to
' the concrete type and makes a single call, so a value of any other runtime type raises
' InvalidCastException at the cast. Casting Nothing succeeds, and the member call on it then
' throws NullReferenceException. Data flows through them in the usual DataSet order: create or
' find a row, set its values, add or delete it, then push the table through its adapter's Update.
' The helpers keep no state except the shared random generator behind NextTaskId.
Option Strict Off
Option Explicit On

Partial Class frmBigPopUp
    Inherits System.Windows.Forms.Form
	
    Friend Shared Function GetFileWriteTime(path As Object) As Date
        ' File.GetLastWriteTime gives local time, and when the file is missing it returns a fixed
        ' default date instead of throwing. Callers comparing write times through CompareDates
        ' therefore see a missing file as very old.
        Return System.IO.File.GetLastWriteTime(DirectCast(path, String))
    End Function

    Friend Shared Function GetFileSystem(computer As Object) As Object
        Return DirectCast(computer, Devices.ServerComputer).FileSystem
    End Function

    ''' <summary>
    ''' With overwrite False, FileSystemProxy.CopyFile throws an IOException when the destination
    ''' already exists; MoveFileTo behaves the same way.
    ''' </summary>
    Friend Shared Sub CopyFileTo(fileSystem As Object, sourcePath As Object, destinationPath As Object, overwrite As Boolean)
        DirectCast(fileSystem, MyServices.FileSystemProxy).CopyFile(DirectCast(sourcePath, String), DirectCast(destinationPath, String), overwrite)
    End Sub

    Friend Shared Sub EnsureIoFolderStructure(ioFunctions As Object, path As Object)
        DirectCast(ioFunctions, WeldaLio.IOfunctions).EnsureFolderStructure(DirectCast(path, String))
    End Sub

    Friend Shared Function CompareDates(first As Date, second As Date) As Integer
        ' Returns a negative number, zero or a positive number as first is earlier than, equal to
        ' or later than second. Only Ticks are compared, so two equal clock times with different
        ' DateTimeKind count as equal.
        Return Date.Compare(first, second)
    End Function

    Friend Shared Sub RepairIoDatabase(ioFunctions As Object, path As Object)
        DirectCast(ioFunctions, WeldaLio.IOfunctions).RepairDatabase(DirectCast(path, String))
    End Sub

    Friend Shared Sub RecreateIoDatabase(ioFunctions As Object, path As Object)
        DirectCast(ioFunctions, WeldaLio.IOfunctions).RecreateDatabase(DirectCast(path, String))
    End Sub

    Friend Shared Function FileExists(path As Object) As Boolean
        ' File.Exists returns False rather than throwing for Nothing, an empty path, a bad path or
        ' a path it cannot access.
        Return System.IO.File.Exists(DirectCast(path, String))
    End Function

    Friend Shared Sub MoveFileTo(fileSystem As Object, sourcePath As Object, destinationPath As Object, overwrite As Boolean)
        DirectCast(fileSystem, MyServices.FileSystemProxy).MoveFile(DirectCast(sourcePath, String), DirectCast(destinationPath, String), overwrite)
    End Sub

    Friend Shared Function IsCheckBoxChecked(checkBox As Object) As Boolean
        Return DirectCast(checkBox, CheckBox).Checked
    End Function

    Friend Shared Function GetSwitchTaskForm(forms As Object) As Object
        ' My.Forms hands out the project's default instance and creates a new one if the old one
        ' is Nothing or disposed. A form closed through CloseForm therefore comes back as a fresh
        ' instance on the next call. GetSwitchTaskForm3 returns the same instance as this helper.
        Return DirectCast(forms, My.MyProject.MyForms).frmSwitchTask
    End Function

    Friend Shared Sub RefreshTrayIconText(iconText As Object)
        DirectCast(iconText, WeldaLio.clsChangeNotifyIconText).UpdateTooltip()
    End Sub

    Friend Shared Function GetPausedTaskReminderForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmPausedTaskReminder
    End Function

    Friend Shared Sub CloseForm(form As Object)
        DirectCast(form, Form).Close()
    End Sub

    Friend Shared Function GetSwitchTaskTimer(switchTask As Object) As Object
        Return DirectCast(switchTask, frmSwitchTask).TimerTaskAndNotifyIcon
    End Function

    Friend Shared Sub ResetSwitchTask(switchTask As Object)
        DirectCast(switchTask, frmSwitchTask).RefreshSwitchState()
    End Sub

    Friend Shared Function FindTaskById(table As Object, taskId As Object) As Object
        ' The typed-dataset FindBy method returns Nothing when no row has that key, so callers
        ' must test the result before passing it to SetRowValue or DeleteRow.
        Return DirectCast(table, WeldaLioDbDataSet.TasksListDataTable).FindByTaskID(DirectCast(taskId, String))
    End Function

    Friend Shared Function ToIntValue(value As Object) As Integer
        ' CInt rounds halves to the nearest even number, so 2.5 gives 2 and 3.5 gives 4. DBNull or
        ' text that is not numeric throws InvalidCastException, and a value outside the Integer
        ' range throws OverflowException.
        Return CInt(value)
    End Function

    Friend Shared Sub SetRowValue(row As Object, columnName As Object, value As Object)
        ' A column name that the row's table does not have throws ArgumentException. The change
        ' stays pending in the row until UpdateTasksList or UpdateProjectExpenses writes it.
        DirectCast(row, DataRow).Item(DirectCast(columnName, String)) = value
    End Sub

    Friend Shared Function UpdateTasksList(adapter As Object, table As Object) As Integer
        ' Update sends every Added, Modified and Deleted row of the table to the database and
        ' returns the number of rows affected. Rows changed through SetRowValue, AddRow or
        ' DeleteRow reach the database only through this call.
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.TasksListTableAdapter).Update(DirectCast(table, WeldaLioDbDataSet.TasksListDataTable))
    End Function

    Friend Shared Function AbsoluteInt(value As Integer) As Integer
        ' Math.Abs throws OverflowException for Integer.MinValue, because +2147483648 does not fit
        ' in an Integer. AbsoluteLong fails the same way for Long.MinValue.
        Return Math.Abs(value)
    End Function

    Friend Shared Function IsComboFocused(comboBox As Object) As Boolean
        Return DirectCast(comboBox, ComboBox).Focused
    End Function

    Friend Shared Function ParseSingle(text As Object) As Single
        ' The value must already be a String for DirectCast. CSng then parses it with the current
        ' culture, so the decimal separator depends on the machine's settings, and text that is
        ' not numeric throws InvalidCastException.
        Return CSng(DirectCast(text, String))
    End Function

    Friend Shared Function CheckTimeInputs(popUp As Object) As Boolean
        Return DirectCast(popUp, frmBigPopUp).ValidateTimeInputs()
    End Function

    Friend Shared Sub FillAwayTabTaskTypes(popUp As Object)
        DirectCast(popUp, frmBigPopUp).LoadAwayTabTaskTypes()
    End Sub

    Friend Shared Function GetSelectedComboItem(comboBox As Object) As Object
        Return DirectCast(comboBox, ComboBox).SelectedItem
    End Function

    Friend Shared Function GetProjectForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmProject
    End Function

    Friend Shared Function GetWeldaLioMainForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmWeldaLioMain
    End Function

    Friend Shared Function GetReportsFileWatcher(mainForm As Object) As Object
        Return DirectCast(mainForm, frmWeldaLioMain).FileSystemWatcherMdbReports
    End Function

    Friend Shared Sub SeedRandom()
        ' Randomize seeds the VB Rnd generator from the system timer, so NextRandom gives a
        ' different sequence on each run once this has been called.
        Randomize()
    End Sub

    Friend Shared Function NextRandom() As Single
        ' Rnd returns a Single in the range from 0 up to but not including 1.
        Return Rnd()
    End Function

    Private Shared ReadOnly TaskIdGenerator As System.Security.Cryptography.RandomNumberGenerator = System.Security.Cryptography.RandomNumberGenerator.Create()

    ''' <summary>
    ''' A new task key from 1 to 10^13, drawn from 64 random bits. Rnd gives a Single, which has only 2^24 values,
    ''' so keys drawn from it repeat once a few thousand tasks are saved.
    ''' </summary>
    Friend Shared Function NextTaskId() As Long
        Dim bytes(7) As Byte
        ' GetBytes fills all 8 bytes with cryptographically strong random values, one per bit
        ' group of the Int64 below.
        TaskIdGenerator.GetBytes(bytes)
        ' The And with Long.MaxValue clears the sign bit, giving 0 to 2^63-1 without using
        ' Math.Abs, which would overflow on Long.MinValue. The Mod then gives 0 to
        ' 9,999,999,999,999, and +1 shifts that to 1 to 10^13. Example: eight 0xFF bytes read as
        ' -1, the mask makes 9223372036854775807, Mod 10^13 gives 2036854775807, and the result is
        ' 2036854775808.
        Return (BitConverter.ToInt64(bytes, 0) And Long.MaxValue) Mod 10000000000000L + 1
    End Function

    Friend Shared Function TruncateSingle(value As Single) As Single
        ' Int rounds down toward negative infinity, so 2.7 gives 2 but -2.5 gives -3, not -2.
        ' TruncateDouble does the same for Double.
        Return Int(value)
    End Function

    Friend Shared Function LongToText(value As Long) As Object
        ' CStr formats with the current culture. For a Long this gives plain digits with a minus
        ' sign and no group separators.
        Return CStr(value)
    End Function

    Friend Shared Function GetPickerDate(picker As Object) As Date
        Return DirectCast(picker, DateTimePicker).Value
    End Function

    Friend Shared Function GetRichText(richTextBox As Object) As Object
        Return DirectCast(richTextBox, RichTextBox).Text
    End Function

    Friend Shared Function SubtractDecimal(first As Decimal, second As Decimal) As Decimal
        Return first - second
    End Function

    Friend Shared Function MultiplyDecimal(first As Decimal, second As Decimal) As Decimal
        Return first * second
    End Function

    Friend Shared Function CompareDecimals(first As Decimal, second As Decimal) As Integer
        Return Decimal.Compare(first, second)
    End Function

    Friend Shared Function DecimalToInt(value As Decimal) As Integer
        ' Decimal-to-Integer CInt also rounds halves to even, so 7.5 gives 8 and 6.5 gives 6.
        ' Values beyond the Integer range throw OverflowException.
        Return CInt(value)
    End Function

    Friend Shared Sub AddPopUpTaskRow(popUp As Object, taskId As Object, projectId As Object, hours As Single, taskType As Object, employee As Object, taskDate As Date, startTime As Date, endTime As Date, remark As Object, minutes As Integer, status As Object)
        DirectCast(popUp, frmBigPopUp).AddTaskRow(DirectCast(taskId, String), DirectCast(projectId, String), hours, DirectCast(taskType, String), DirectCast(employee, String), taskDate, startTime, endTime, DirectCast(remark, String), minutes, DirectCast(status, String))
    End Sub

    Friend Shared Function ValidateProjectComputations(computations As Object, projectId As Object) As Boolean
        Return DirectCast(computations, WeldaLio.clsProjectComputations).ValidateProject(DirectCast(projectId, String))
    End Function

    Friend Shared Function GetConfirmSavingTaskForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmConfirmSavingTask
    End Function

    Friend Shared Function GetControlLeft(control As Object) As Integer
        Return DirectCast(control, Control).Left
    End Function

    Friend Shared Function GetControlTop(control As Object) As Integer
        Return DirectCast(control, Control).Top
    End Function

    Friend Shared Function GetControlLocation(control As Object) As System.Drawing.Point
        ' Location is measured from the parent control's client area, not the screen, unlike
        ' GetMousePosition.
        Return DirectCast(control, Control).Location
    End Function

    Friend Shared Sub RefreshMainForm(mainForm As Object)
        DirectCast(mainForm, frmWeldaLioMain).ShowActivityReport()
    End Sub

    Friend Shared Function ShowMessageBox(text As Object, caption As Object, buttons As MessageBoxButtons) As DialogResult
        ' Returns the DialogResult of the button the user clicked, for example Yes or No when
        ' buttons is YesNo.
        Return MessageBox.Show(DirectCast(text, String), DirectCast(caption, String), buttons)
    End Function

    Friend Shared Sub FillExpenseTypes(popUp As Object)
        DirectCast(popUp, frmBigPopUp).LoadExpenseTypes()
    End Sub

    Friend Shared Sub PopulateExpenseFields(popUp As Object)
        DirectCast(popUp, frmBigPopUp).PopulateFields()
    End Sub

    Friend Shared Sub SavePopUpExpense(popUp As Object, expenseId As Object, projectId As Object, expenseType As Object, employee As Object, expenseDate As Date, quantity As Single, amount As Single, currency As Object, remark As Object, supplier As Object, status As Object)
        DirectCast(popUp, frmBigPopUp).SaveExpense(DirectCast(expenseId, String), DirectCast(projectId, String), DirectCast(expenseType, String), DirectCast(employee, String), expenseDate, quantity, amount, DirectCast(currency, String), DirectCast(remark, String), DirectCast(supplier, String), DirectCast(status, String))
    End Sub

    Friend Shared Function GetTaskSavedLabel(confirmForm As Object) As Object
        Return DirectCast(confirmForm, frmConfirmSavingTask).lblTaskSaved
    End Function

    Friend Shared Function ContainsText(text As Object, value As Object) As Boolean
        ' String.Contains compares ordinally and is case-sensitive, and an empty value always
        ' returns True.
        Return DirectCast(text, String).Contains(DirectCast(value, String))
    End Function

    Friend Shared Sub RefreshControl(control As Object)
        DirectCast(control, Control).Refresh()
    End Sub

    Friend Shared Function GetActivityPanel(mainForm As Object) As Object
        Return DirectCast(mainForm, frmWeldaLioMain).PanelActivity
    End Function

    Friend Shared Function GetExpensesPanel(mainForm As Object) As Object
        Return DirectCast(mainForm, frmWeldaLioMain).PanelExpenses
    End Function

    Friend Shared Function GetProjectsPanel(mainForm As Object) As Object
        Return DirectCast(mainForm, frmWeldaLioMain).PanelProjects
    End Function

    Friend Shared Function GetManagementPanel(mainForm As Object) As Object
        Return DirectCast(mainForm, frmWeldaLioMain).PanelManagement
    End Function

    Friend Shared Function GetWindowState(form As Object) As FormWindowState
        Return DirectCast(form, Form).WindowState
    End Function

    Friend Shared Function GetDefaultView(table As Object) As Object
        ' DefaultView is the one view the table keeps, so a sort set on it through
        ' SetSortExpression applies to everything bound to that view.
        Return DirectCast(table, DataTable).DefaultView
    End Function

    Friend Shared Sub SetSortExpression(view As Object, sortExpression As Object)
        ' The sort expression uses column names with optional ASC or DESC, for example "TaskDate
        ' DESC". An unknown column name throws.
        DirectCast(view, DataView).Sort = DirectCast(sortExpression, String)
    End Sub

    Friend Shared Sub ClearList(list As Object)
        DirectCast(list, ArrayList).Clear()
    End Sub

    Friend Shared Sub ClearComboItems(items As Object)
        DirectCast(items, ComboBox.ObjectCollection).Clear()
    End Sub

    Friend Shared Function GetViewRowAt(view As Object, index As Integer) As Object
        ' The index counts rows in the view's current sorted and filtered order, not their order
        ' in the table.
        Return DirectCast(view, DataView).Item(index)
    End Function

    Friend Shared Function GetRowViewValue(rowView As Object, columnName As Object) As Object
        Return DirectCast(rowView, DataRowView).Item(DirectCast(columnName, String))
    End Function

    Friend Shared Function FindClientById(table As Object, clientId As Object) As Object
        Return DirectCast(table, WeldaLioDbDataSet.ClientsDataTable).FindByClientID(DirectCast(clientId, String))
    End Function

    Friend Shared Function GetClientName(row As Object) As Object
        ' A typed-row property throws StrongTypingException when the column holds DBNull.
        Return DirectCast(row, WeldaLioDbDataSet.ClientsRow).ClientName
    End Function

    Friend Shared Function GetRowValueAt(row As Object, index As Integer) As Object
        ' The value is read by column position, so it depends on the column order of the table's
        ' schema.
        Return DirectCast(row, DataRow).Item(index)
    End Function

    Friend Shared Function AddToList(list As Object, item As Object) As Integer
        ' ArrayList.Add returns the index the item was stored at. AddComboItem does the same for
        ' the combo box's item collection.
        Return DirectCast(list, ArrayList).Add(item)
    End Function

    Friend Shared Function AddComboItem(items As Object, item As Object) As Integer
        Return DirectCast(items, ComboBox.ObjectCollection).Add(item)
    End Function

    Friend Shared Function GetProjectCount(table As Object) As Integer
        ' Count is the table's Rows.Count, which still includes rows marked Deleted until the
        ' changes are accepted. GetTaskTypeCount, GetEmployeeCount and GetExpenseTypeCount count
        ' the same way.
        Return DirectCast(table, WeldaLioDbDataSet.ProjectsDataTable).Count
    End Function

    Friend Shared Function GetTaskTypeCount(table As Object) As Integer
        Return DirectCast(table, WeldaLioDbDataSet.TasksTypesDataTable).Count
    End Function

    Friend Shared Function GetObjectValueCopy(value As Object) As Object
        ' Returns the argument as given, with no cast or conversion.
        Return value
    End Function

    Friend Shared Function CreateNewRow(table As Object) As Object
        ' NewRow builds a row with the table's schema and defaults, but the row stays detached
        ' until AddRow puts it into the table's Rows. Only then does the adapter's Update see it.
        Return DirectCast(table, DataTable).NewRow()
    End Function

    Friend Shared Function DateToText(value As Date) As Object
        ' CStr of a Date uses the current culture's short date and time. It omits the time part
        ' when the time is exactly midnight.
        Return CStr(value)
    End Function

    Friend Shared Sub AddRow(rows As Object, row As Object)
        DirectCast(rows, DataRowCollection).Add(DirectCast(row, DataRow))
    End Sub

    Friend Shared Function GetTasksListConnection(adapter As Object) As Object
        ' Exposes the adapter's own connection, so OpenConnection and CloseConnection act on the
        ' same connection that UpdateTasksList uses.
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.TasksListTableAdapter).Connection
    End Function

    Friend Shared Sub CloseConnection(connection As Object)
        DirectCast(connection, Global.Mono.Data.Sqlite.SqliteConnection).Close()
    End Sub

    Friend Shared Function GetSystemWatcherTimer(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).TimerSystemWatcher
    End Function

    Friend Shared Function NextRandomWithSeed(seed As Single) As Single
        ' A negative seed returns the same number every time for that seed, zero repeats the most
        ' recently generated number, and a positive seed returns the next number in the sequence.
        Return Rnd(seed)
    End Function

    Friend Shared Function GetEmployeeCount(table As Object) As Integer
        Return DirectCast(table, WeldaLioDbDataSet.EmployeesDataTable).Count
    End Function

    Friend Shared Function GetExpenseTypeCount(table As Object) As Integer
        Return DirectCast(table, WeldaLioDbDataSet.ExpensesTypesDataTable).Count
    End Function

    Friend Shared Function UpdateProjectExpenses(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, WeldaLioDbDataSetTableAdapters.ProjectsExpensesTableAdapter).Update(DirectCast(table, WeldaLioDbDataSet.ProjectsExpensesDataTable))
    End Function

    Friend Shared Sub StopSwitchTaskAndSave(switchTask As Object, stopTime As Date)
        DirectCast(switchTask, frmSwitchTask).StopTaskAndSave(stopTime)
    End Sub

    Friend Shared Function GetPeriodActivityCombo(mainForm As Object) As Object
        Return DirectCast(mainForm, frmWeldaLioMain).ComboBoxPeriodActivity
    End Function

    Friend Shared Function GetAskUserIfToEndTaskForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmAskUserIfToEndTask
    End Function

    Friend Shared Function GetAskIfToReduceMinutesForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmAskIfToReduceMinutes
    End Function

    Friend Shared Function ToDateValue(value As Object) As Date
        ' CDate parses text with the current culture's date formats and throws
        ' InvalidCastException for text it cannot read as a date.
        Return CDate(value)
    End Function

    Friend Shared Function TruncateDouble(value As Double) As Double
        Return Int(value)
    End Function

    Friend Shared Function GetPcResumedFromSleepForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmPcResumedFromSleep
    End Function

    Friend Shared Function DoubleToText(value As Double) As Object
        ' CStr of a Double uses the current culture's decimal separator, for example 1.5 may
        ' become "1,5" on some machines.
        Return CStr(value)
    End Function

    Friend Shared Sub DeleteRow(row As Object)
        ' Delete removes a row that was only Added since the last accept. Any other row is only
        ' marked Deleted until the adapter's Update removes it from the database.
        DirectCast(row, DataRow).Delete()
    End Sub

    Friend Shared Sub ApplyMainFormText(mainForm As Object, text As Object)
        DirectCast(mainForm, frmWeldaLioMain).ApplyText(DirectCast(text, String))
    End Sub

    Friend Shared Sub OpenConnection(connection As Object)
        DirectCast(connection, Global.Mono.Data.Sqlite.SqliteConnection).Open()
    End Sub

    Friend Shared Function GetNotifyIcon(mainForm As Object) As Object
        Return DirectCast(mainForm, frmMain).NotifyIcon1
    End Function

    Friend Shared Sub SetNotifyIcon(notifyIcon As Object, icon As Object)
        DirectCast(notifyIcon, NotifyIcon).Icon = DirectCast(icon, System.Drawing.Icon)
    End Sub

    Friend Shared Function GetImageAt(images As Object, index As Integer) As Object
        Return DirectCast(images, ImageList.ImageCollection).Item(index)
    End Function

    Friend Shared Function GetTimerInterval(timer As Object) As Integer
        ' Interval is in milliseconds.
        Return DirectCast(timer, System.Windows.Forms.Timer).Interval
    End Function

    Friend Shared Sub SavePopUpActivityRecord(popUp As Object)
        DirectCast(popUp, frmBigPopUp).SaveActivityRecord()
    End Sub

    Friend Shared Function RemoveFromIndex(text As Object, startIndex As Integer) As Object
        ' Remove(startIndex) keeps the characters before startIndex, so "12:30" with 2 gives "12".
        ' An index greater than the length throws ArgumentOutOfRangeException.
        Return DirectCast(text, String).Remove(startIndex)
    End Function

    Friend Shared Function TrimEndChars(text As Object, trimChars As Char()) As Object
        ' TrimEnd removes trailing characters that appear anywhere in the set, for example "5.500"
        ' with "0"c gives "5.5". Nothing or an empty array trims trailing white space instead.
        Return DirectCast(text, String).TrimEnd(trimChars)
    End Function

    Friend Shared Sub ResetMainTimerState(mainForm As Object)
        DirectCast(mainForm, frmWeldaLioMain).ResetTimerState()
    End Sub

    Friend Shared Function GetSelectedTabIndex(tabControl As Object) As Integer
        ' SelectedIndex is -1 when no tab is selected.
        Return DirectCast(tabControl, TabControl).SelectedIndex
    End Function

    Friend Shared Sub RestoreMainWindowPanels(mainForm As Object)
        DirectCast(mainForm, frmWeldaLioMain).ReloadExpensesReport()
    End Sub

    Friend Shared Function IsPopUpDue(popUp As Object) As Boolean
        Return DirectCast(popUp, frmBigPopUp).CheckPopUpDue()
    End Function

    Friend Shared Sub RunPopUpTimerTick(popUp As Object)
        DirectCast(popUp, frmBigPopUp).TimerTick()
    End Sub

    Friend Shared Sub TrackPopUpCursorActivity(popUp As Object)
        DirectCast(popUp, frmBigPopUp).TrackCursorActivity()
    End Sub

    Friend Shared Sub InitializePopUpComputations(popUp As Object)
        DirectCast(popUp, frmBigPopUp).InitializeComputations()
    End Sub

    Friend Shared Function GetVerifyDialogForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmVerifyDialog
    End Function

    Friend Shared Function GetSupportTitleForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmSupportTitle
    End Function

    Friend Shared Function GetAskToReportWhenTurnedOnForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmAskToReportWhenTurnedOn
    End Function

    Friend Shared Sub ShowResumeDetails(resumedForm As Object, sleepTime As Date, projectId As Object, taskType As Object, resumeTime As Date, employee As Object, remark As Object, status As Object, taskId As Object)
        DirectCast(resumedForm, frmPcResumedFromSleep).BuildTaskReport(sleepTime, DirectCast(projectId, String), DirectCast(taskType, String), resumeTime, DirectCast(employee, String), DirectCast(remark, String), DirectCast(status, String), DirectCast(taskId, String))
    End Sub

    Friend Shared Function GetTaskTypesCombo(switchTask As Object) As Object
        Return DirectCast(switchTask, frmSwitchTask).cBoxTasksTypes
    End Function

    Friend Shared Function GetProjectListCombo(switchTask As Object) As Object
        Return DirectCast(switchTask, frmSwitchTask).cBoxProjectList
    End Function

    Friend Shared Function AbsoluteLong(value As Long) As Long
        Return Math.Abs(value)
    End Function

    Friend Shared Function GetSwitchTaskForm3(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmSwitchTask
    End Function

    Friend Shared Function GetMidnightTaskStopForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmMidnightTaskStop
    End Function

    Friend Shared Function GetMousePosition() As System.Drawing.Point
        ' Control.MousePosition is in screen coordinates, so compare it with GetControlLocation
        ' only after converting one of them.
        Return Control.MousePosition
    End Function
End Class
