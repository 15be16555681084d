Imports System.Runtime.CompilerServices

Partial Public Class frmSwitchTask
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the project's My.Forms collection typed as Object, so callers must cast it back
    ''' before use. NoInlining keeps this wrapper, like every other one here, as its own call frame
    ''' instead of letting the JIT fold it into the caller.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProvider() As Object
        Return My.Forms
    End Function

    ''' <summary>
    ''' Returns the same My.Forms object as GetProvider and GetMyForms, so any of the three can be
    ''' passed to the form getters below.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetForms() As Object
        Return My.Forms
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMyForms() As Object
        Return My.Forms
    End Function

    ''' <summary>
    ''' DirectCast throws InvalidCastException unless forms is the My.Forms collection. Reading a
    ''' form property there creates the default instance when none exists or the previous one was
    ''' disposed, so this can return a brand-new frmMain rather than one already open.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMainForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmMain
    End Function

    ''' <summary>
    ''' As with GetMainForm, a popup that was closed and disposed comes back as a fresh instance, so
    ''' state held on the old one is gone.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBigPopUpForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmBigPopUp
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWeldaLioMainForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmWeldaLioMain
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataForm(forms As Object) As Object
        ' ApplyDataFilter and GetTasksTypesPanel need exactly this object, because both cast their
        ' argument to frmData.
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

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetConfirmSavingTaskForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmConfirmSavingTask
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAskUserIfToEndTaskForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmAskUserIfToEndTask
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAskIfToReduceMinutesForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmAskIfToReduceMinutes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMyComputer() As Object
        ' Start of a chain: pass the result to GetComputerClock and then to GetLocalClockTime.
        Return My.Computer
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComputerClock(computer As Object) As Object
        Return DirectCast(computer, Microsoft.VisualBasic.Devices.Computer).Clock
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLocalClockTime(clock As Object) As Date
        ' Clock.LocalTime is the local date and time, the same value DateTime.Now gives, so this
        ' chain and GetNow can stand in for each other.
        Return DirectCast(clock, Microsoft.VisualBasic.Devices.Clock).LocalTime
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNow() As Date
        ' Each call reads the clock afresh, so two calls in one routine can return different
        ' times. GetCurrentTime and GetCurrentDateTime behave the same way.
        Return DateTime.Now
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrentTime() As Date
        Return DateTime.Now
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RandomizeSeed()
        ' Randomize with no argument seeds Rnd from the system timer, so calling it before
        ' GetRandomValue keeps each run from repeating the same sequence.
        Randomize()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRandomValue() As Single
        ' Rnd returns a Single from 0 up to, but not including, 1.
        Return Rnd()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function TruncateToInteger(value As Single) As Single
        ' Int rounds toward negative infinity, so 3.7 gives 3 and -3.2 gives -4. With Rnd,
        ' Int(Rnd() * 10) yields a whole number from 0 to 9. The result stays a Single.
        Return Int(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertLongToString(value As Long) As String
        ' CStr formats numbers with the current culture. ConvertIntToString and
        ' ConvertFloatToString do the same.
        Return CStr(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertIntToString(value As Integer) As String
        Return CStr(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertToString(value As Object) As String
        ' CStr of a DBNull field value throws InvalidCastException. GetDataRowField returns DBNull
        ' for empty fields, so test for null before converting.
        Return CStr(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertToSingle(value As Object) As Single
        ' CSng accepts numbers, and numeric strings parsed with the current culture. For example,
        ' under a culture whose decimal separator is a comma, "12,5" gives 12.5. DBNull or
        ' non-numeric text throws InvalidCastException.
        Return CSng(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertToDate(value As Object) As Date
        ' CDate reads strings in the current culture's date order and throws InvalidCastException
        ' for text it cannot parse.
        Return CDate(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertStringToSingle(text As Object) As Single
        ' Unlike ConvertToSingle, the DirectCast demands an actual String, so a boxed number
        ' throws InvalidCastException here even though CSng could convert it.
        Return CSng(DirectCast(text, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConcatFourStrings(first As Object, second As Object, third As Object, fourth As Object) As String
        ' The & operator treats a Nothing string as empty, so ("a", Nothing, "b", "c") gives
        ' "abc". Any argument that is not a String throws at its DirectCast.
        Return DirectCast(first, String) & DirectCast(second, String) & DirectCast(third, String) & DirectCast(fourth, String)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConcatStringArray(parts As Object) As Object
        ' String.Concat treats Nothing elements as empty but throws ArgumentNullException if the
        ' array itself is Nothing. The result is returned as Object.
        Return String.Concat(DirectCast(parts, String()))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ShowMessageBox(prompt As Object, style As MsgBoxStyle, title As Object) As MsgBoxResult
        ' MsgBox is modal and blocks the calling thread until the user answers. Compare the
        ' returned MsgBoxResult, for example MsgBoxResult.Yes, against the buttons chosen in
        ' style.
        Return MsgBox(prompt, style, title)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataRowField(row As Object, columnName As Object) As Object
        ' The column name must exist in the row's table, or the indexer throws ArgumentException.
        ' A database null comes back as DBNull.Value, not Nothing.
        Return DirectCast(row, DataRow)(DirectCast(columnName, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetDataRowField(row As Object, columnName As Object, value As Object)
        ' Writing a field of an unchanged row marks it Modified, and that is what a later table
        ' adapter Update sends to the database.
        DirectCast(row, DataRow)(DirectCast(columnName, String)) = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTableRows(table As Object) As Object
        ' Returns the table's live row collection, so a later Fill on that table changes what it
        ' holds.
        Return DirectCast(table, DataTable).Rows
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetArrayListItem(list As Object, index As Integer) As Object
        ' The index is zero-based; anything outside 0 to Count - 1 throws
        ' ArgumentOutOfRangeException.
        Return DirectCast(list, ArrayList)(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboBoxSelectedIndex(combo As Object) As Integer
        ' Returns -1 when no item is selected.
        Return DirectCast(combo, ComboBox).SelectedIndex
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboBoxSelectedIndex(combo As Object, index As Integer)
        ' Setting the index raises SelectedIndexChanged. -1 clears the selection, and any other
        ' value outside the item range throws ArgumentOutOfRangeException.
        DirectCast(combo, ComboBox).SelectedIndex = index
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboBoxText(combo As Object) As String
        Return DirectCast(combo, ComboBox).Text
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboBoxDropDownStyle(combo As Object, style As ComboBoxStyle)
        ' With ComboBoxStyle.DropDownList the user can only pick listed items; with DropDown the
        ' user can also type free text.
        DirectCast(combo, ComboBox).DropDownStyle = style
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsTimerEnabled(timer As Object) As Boolean
        ' Start is equivalent to setting Enabled to True, and Stop to setting it False, so this
        ' reflects calls made through either pair of wrappers.
        Return DirectCast(timer, Timer).Enabled
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTimerEnabled(timer As Object, value As Boolean)
        DirectCast(timer, Timer).Enabled = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub StartTimer(timer As Object)
        DirectCast(timer, Timer).Start()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub StopTimer(timer As Object)
        DirectCast(timer, Timer).Stop()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFormOpacity(form As Object, value As Double)
        ' Opacity runs from 0.0, fully transparent, to 1.0, opaque, and the setter clamps values
        ' outside that range. A timer that steps it therefore needs its own end test, because the
        ' value stops changing at the limit.
        DirectCast(form, Form).Opacity = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFormTopMost(form As Object, value As Boolean)
        ' A TopMost form stays above windows that are not topmost, even after it loses focus.
        DirectCast(form, Form).TopMost = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFormWindowState(form As Object, state As FormWindowState)
        DirectCast(form, Form).WindowState = state
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFormWindowState(form As Object) As FormWindowState
        Return DirectCast(form, Form).WindowState
    End Function

    ''' <summary>
    ''' Left and Top are pixels relative to the parent's client area, or to the screen for a
    ''' top-level form. Together with width and height they place a window: Left = (1920 - 400) \ 2
    ''' = 760 centres a 400-pixel-wide form on a 1920-pixel screen.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlLeft(control As Object, value As Integer)
        DirectCast(control, Control).Left = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlTop(control As Object, value As Integer)
        DirectCast(control, Control).Top = value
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
    Friend Shared Function GetControlWidth(control As Object) As Integer
        Return DirectCast(control, Control).Width
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlHeight(control As Object) As Integer
        Return DirectCast(control, Control).Height
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetNotifyIconIcon(notifyIcon As Object, icon As Object)
        ' The second argument must be an Icon, not an Image, or the cast throws
        ' InvalidCastException.
        DirectCast(notifyIcon, NotifyIcon).Icon = DirectCast(icon, Icon)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RefreshNotifyIconText(iconText As Object)
        ' The cast requires a clsChangeNotifyIconText instance; the work is done in that object's
        ' UpdateTooltip.
        DirectCast(iconText, WeldaLio.clsChangeNotifyIconText).UpdateTooltip()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub CloseWindow(form As Object)
        ' Close raises FormClosing, where a handler may cancel. A form shown without ShowDialog is
        ' disposed once closed, so the next My.Forms access for it returns a new instance.
        DirectCast(form, Form).Close()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetDropDownVisible(dropDown As Object, value As Boolean)
        ' Shows or hides the drop-down without touching its items.
        DirectCast(dropDown, ToolStripDropDown).Visible = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsCheckBoxChecked(checkBox As Object) As Boolean
        Return DirectCast(checkBox, CheckBox).Checked
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCheckBoxChecked(checkBox As Object, value As Boolean)
        ' Assigning a different value raises CheckedChanged; assigning the current value raises
        ' nothing.
        DirectCast(checkBox, CheckBox).Checked = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRichTextBoxText(richTextBox As Object) As String
        Return DirectCast(richTextBox, RichTextBox).Text
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ApplyDataFilter(dataForm As Object, panelName As Object)
        ' Hands panelName to frmData.ShowPanel. The casts throw unless dataForm is that form and
        ' panelName is a String.
        DirectCast(dataForm, frmData).ShowPanel(DirectCast(panelName, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesPanel(dataForm As Object) As Object
        Return DirectCast(dataForm, frmData).PanelTasksTypes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetVerifyPopupTimer(mainForm As Object) As Object
        ' Returns frmMain's own timer as Object, ready for StartTimer, StopTimer or
        ' SetTimerEnabled.
        Return DirectCast(mainForm, frmMain).TimerCountForVerifyPopup
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMainNotifyIcon(mainForm As Object) As Object
        Return DirectCast(mainForm, frmMain).NotifyIcon1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPopUpFileWatcher(popUp As Object) As Object
        ' The watcher stays owned by frmBigPopUp. SetFileWatcherEnabled switches its events off
        ' and on.
        Return DirectCast(popUp, frmBigPopUp).FileSystemWatcherMdb
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetUserAwayTimer(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).TimerForUserAwayFromPc
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetHibernationCheckTimer(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).TimerCheckHibernationDateIdle
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFileWatcherEnabled(watcher As Object, value As Boolean)
        ' With EnableRaisingEvents set to False the watcher raises no change events; setting it to
        ' True resumes watching its configured path.
        DirectCast(watcher, System.IO.FileSystemWatcher).EnableRaisingEvents = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesRatesTable(dataSet As Object) As Object
        ' This and the other dataset-table getters all cast to the same typed dataset class, so
        ' passing any other DataSet throws InvalidCastException.
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).EmployeesRates
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesTable(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).TasksTypes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksListTable(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).TasksList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAutoNoteTable(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).AutoNote
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillEmployeesRates(adapter As Object, table As Object) As Integer
        ' Designer-generated table adapters clear the table before filling by default
        ' (ClearBeforeFill), so unsaved edits in it are discarded. The return value is the number
        ' of rows loaded. The other Fill wrappers work the same way.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesRatesTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.EmployeesRatesDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillTasksTypes(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.TasksTypesTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.TasksTypesDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillTasksList(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.TasksListTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.TasksListDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillAutoNote(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.AutoNoteTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.AutoNoteDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function UpdateTasksList(adapter As Object, table As Object) As Integer
        ' Update sends the table's added, changed and deleted rows to the database and returns the
        ' number of rows affected. After it succeeds those rows count as unchanged, so a second
        ' Update with no new edits writes nothing.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.TasksListTableAdapter).Update(DirectCast(table, MilaTra.WeldaLioDbDataSet.TasksListDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeRunSwitchSequence(form As Object)
        ' The argument must be a frmSwitchTask instance, as in every Invoke wrapper here, or the
        ' cast throws InvalidCastException.
        DirectCast(form, frmSwitchTask).RunSwitchSequence()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeProcessTaskRows(form As Object)
        DirectCast(form, frmSwitchTask).ProcessTaskRows()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeRunTaskLoop(form As Object)
        DirectCast(form, frmSwitchTask).RunTaskLoop()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeStopTaskAndSave(form As Object, endDate As Date)
        ' endDate is passed through unchanged, so the caller decides which clock reading ends the
        ' task.
        DirectCast(form, frmSwitchTask).StopTaskAndSave(endDate)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeCenterPopUp(form As Object)
        DirectCast(form, frmSwitchTask).CenterPopUp()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokePopulateTaskRates(form As Object)
        DirectCast(form, frmSwitchTask).PopulateTaskRates()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeCreateTaskLists(form As Object)
        DirectCast(form, frmSwitchTask).CreateTaskLists()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeAddTaskRow(form As Object, taskId As Object, taskType As Object, price As Single, projectId As Object, employeeId As Object, taskDate As Date, startTime As Date, endTime As Date, remark As Object, reducedMinutes As Integer, status As Object)
        ' The Object arguments are cast to String one by one, so a non-String in any of them
        ' throws before AddTaskRow runs. Nothing passes through as Nothing. price, the three dates
        ' and reducedMinutes arrive already typed.
        DirectCast(form, frmSwitchTask).AddTaskRow(DirectCast(taskId, String), DirectCast(taskType, String), price, DirectCast(projectId, String), DirectCast(employeeId, String), taskDate, startTime, endTime, DirectCast(remark, String), reducedMinutes, DirectCast(status, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWeldaLioDbDataSet1(form As Object) As Object
        ' Returns the form's own dataset, which is the object the table getters above expect.
        Return DirectCast(form, frmSwitchTask).WeldaLioDbDataSet1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAssignEmployeesToProjectsTableAdapter(form As Object) As Object
        ' The adapter getters pair with the Fill and Update wrappers, which cast to the specific
        ' adapter types.
        Return DirectCast(form, frmSwitchTask).AssignEmployeesToProjectsTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesRatesTableAdapter(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).EmployeesRatesTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesTableAdapter1(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).TasksTypesTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsTableAdapter1(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).ProjectsTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksListTableAdapter1(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).TasksListTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAutoNoteTableAdapter1(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).AutoNoteTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientsTableAdapter1(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).ClientsTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBtnStart(form As Object) As Object
        ' This and the following control getters expose the form's designer fields as Object for
        ' the Get/Set control wrappers above.
        Return DirectCast(form, frmSwitchTask).btnStart
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBtnStop(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).btnStop
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCBoxProjectList(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).cBoxProjectList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCBoxTasksTypes(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).cBoxTasksTypes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetChkShowPrice(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).chkShowPrice
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLblColon(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).lblColon
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLblCurrency(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).lblCurrency
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLblHours(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).lblHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLblMinReducedFromTask(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).lblMinReducedFromTask
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLblMinutes(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).lblMinutes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPictureBoxRotateStar(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).PictureBoxRotateStar
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRichTextBoxUserRemark(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).RichTextBoxUserRemark
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimerClosing(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).TimerClosing
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimerOpacity(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).TimerOpacity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimerTaskAndNotifyIcon(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).TimerTaskAndNotifyIcon
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimerUpdatingActivityReport(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).TimerUpdatingActivityReport
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTxtBoxPrice(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).txtBoxPrice
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetActivityPanel(target As Object) As Object
        ' target must be the object returned by GetWeldaLioMainForm; any other form throws
        ' InvalidCastException. The same applies to the two panel getters that follow.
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
        Return DateTime.Now
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CompareStrings(first As Object, second As Object, textCompare As Boolean) As Integer
        ' StrComp returns -1, 0 or 1. With textCompare True, case is ignored under the current
        ' culture, so "abc" against "ABC" gives 0. Binary compares character codes and gives 1,
        ' because 'a' (97) sorts after 'A' (65).
        Return StrComp(DirectCast(first, String), DirectCast(second, String), If(textCompare, CompareMethod.Text, CompareMethod.Binary))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertFloatToString(value As Single) As String
        Return CStr(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub DisposeComponent(target As Object)
        ' A disposed component must not be used again. For a form held in My.Forms, the next
        ' access creates a new instance.
        DirectCast(target, System.ComponentModel.Component).Dispose()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsControlVisible(control As Object) As Boolean
        ' Visible reads False while a parent is hidden, even if the control itself was set
        ' visible.
        Return DirectCast(control, Control).Visible
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlVisible(control As Object, value As Boolean)
        DirectCast(control, Control).Visible = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlEnabled(control As Object, value As Boolean)
        ' A disabled control stays visible but ignores input, and disabling a container also
        ' disables its children.
        DirectCast(control, Control).Enabled = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboBoxText(combo As Object, value As Object)
        DirectCast(combo, ComboBox).Text = DirectCast(value, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboBoxSelectedItem(combo As Object, item As Object)
        DirectCast(combo, ComboBox).SelectedItem = item
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetLabelText(label As Object, value As Object)
        ' Casts to Control rather than a label type, so this sets Text on any control.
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
        DirectCast(richTextBox, RichTextBox).Text = DirectCast(value, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FindDataRow(rows As Object, key As Object) As Object
        ' Find searches by the table's primary key and returns Nothing when no row matches. A
        ' table without a primary key throws MissingPrimaryKeyException.
        Return DirectCast(rows, DataRowCollection).Find(key)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsTable(dataSet As Object) As Object
        ' Returns one of the typed dataset's tables; fill it with the matching Fill wrapper before
        ' reading rows.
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
