' Thin shared adapters that take loosely typed Object arguments, cast them with DirectCast to a
' concrete WinForms, data or project type, and do one member access, event subscription or call
' each. Calls chain by passing one result into the next adapter: GetFormsCollection feeds the form
' getters, whose results feed the panel, checkbox and Invoke methods; GetMyApplication feeds
' GetAppInfo, which feeds GetAssemblyDirectory; a table getter plus its Fill call feeds
' GetDataRows, GetDataRowCount, GetDataRowAt and GetDataRowValue. No adapter holds state. A wrong
' runtime type raises InvalidCastException at the cast, while Nothing passes DirectCast unchanged
' and fails only where a member is then touched.
Imports System.Runtime.CompilerServices

Partial Class frmApplicationSettings
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Removing a handler that was never attached does nothing and raises no error. Removal matches
    ''' by delegate equality, meaning the same method on the same target. The handler must be
    ''' exactly an EventHandler; any other delegate type fails the cast.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub UnhookCheckBoxCheckedChanged(target As Object, handler As Object)
        RemoveHandler DirectCast(target, CheckBox).CheckedChanged, DirectCast(handler, EventHandler)
    End Sub

    ''' <summary>
    ''' Adding the same handler twice subscribes it twice, so it runs twice per event; each Hook
    ''' call needs one matching Unhook call to undo it.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub HookCheckBoxCheckedChanged(target As Object, handler As Object)
        AddHandler DirectCast(target, CheckBox).CheckedChanged, DirectCast(handler, EventHandler)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub UnhookComboBoxSelectedIndexChanged(target As Object, handler As Object)
        RemoveHandler DirectCast(target, ComboBox).SelectedIndexChanged, DirectCast(handler, EventHandler)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub HookComboBoxSelectedIndexChanged(target As Object, handler As Object)
        AddHandler DirectCast(target, ComboBox).SelectedIndexChanged, DirectCast(handler, EventHandler)
    End Sub

    ''' <summary>
    ''' The Control-based adapters accept any Control, such as a TextBox, a ComboBox or a form,
    ''' because TextChanged, LostFocus, Click and GotFocus are declared on Control itself.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub UnhookControlTextChanged(target As Object, handler As Object)
        RemoveHandler DirectCast(target, Control).TextChanged, DirectCast(handler, EventHandler)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub UnhookControlLostFocus(target As Object, handler As Object)
        RemoveHandler DirectCast(target, Control).LostFocus, DirectCast(handler, EventHandler)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub HookControlTextChanged(target As Object, handler As Object)
        AddHandler DirectCast(target, Control).TextChanged, DirectCast(handler, EventHandler)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub HookControlLostFocus(target As Object, handler As Object)
        AddHandler DirectCast(target, Control).LostFocus, DirectCast(handler, EventHandler)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub UnhookControlClick(target As Object, handler As Object)
        RemoveHandler DirectCast(target, Control).Click, DirectCast(handler, EventHandler)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub HookControlClick(target As Object, handler As Object)
        AddHandler DirectCast(target, Control).Click, DirectCast(handler, EventHandler)
    End Sub

    ''' <summary>
    ''' ToolStripItem does not derive from Control, so menu and toolbar items need this pair rather
    ''' than the Control Click adapters.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub UnhookToolStripItemClick(target As Object, handler As Object)
        RemoveHandler DirectCast(target, ToolStripItem).Click, DirectCast(handler, EventHandler)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub HookToolStripItemClick(target As Object, handler As Object)
        AddHandler DirectCast(target, ToolStripItem).Click, DirectCast(handler, EventHandler)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub UnhookControlGotFocus(target As Object, handler As Object)
        RemoveHandler DirectCast(target, Control).GotFocus, DirectCast(handler, EventHandler)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub HookControlGotFocus(target As Object, handler As Object)
        AddHandler DirectCast(target, Control).GotFocus, DirectCast(handler, EventHandler)
    End Sub

    ''' <summary>
    ''' CheckBox and RadioButton each declare their own CheckedChanged with no shared base, hence a
    ''' separate pair for each.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub UnhookRadioButtonCheckedChanged(target As Object, handler As Object)
        RemoveHandler DirectCast(target, RadioButton).CheckedChanged, DirectCast(handler, EventHandler)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub HookRadioButtonCheckedChanged(target As Object, handler As Object)
        AddHandler DirectCast(target, RadioButton).CheckedChanged, DirectCast(handler, EventHandler)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ReadTextBoxText(target As Object) As Object
        Return DirectCast(target, TextBox).Text
    End Function

    ''' <summary>
    ''' The &amp; operator treats Nothing as an empty string, so ("C:\Data", Nothing) yields
    ''' "C:\Data". A non-String argument such as a boxed Integer throws InvalidCastException rather
    ''' than being converted.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConcatStrings(first As Object, second As Object) As Object
        Return DirectCast(first, String) & DirectCast(second, String)
    End Function

    ''' <summary>
    ''' File.Exists returns False instead of throwing for Nothing, a malformed path, a missing file,
    ''' a directory or an unreadable location, so False does not tell these cases apart.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FileExists(path As Object) As Boolean
        Return System.IO.File.Exists(DirectCast(path, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFormsCollection() As Object
        Return My.Forms
    End Function

    ''' <summary>
    ''' Reading a form property of My.Forms creates a new default instance when none exists or the
    ''' previous one was disposed, so this getter can construct frmMain.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMainForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmMain
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub WriteTextBoxText(target As Object, value As Object)
        DirectCast(target, TextBox).Text = DirectCast(value, String)
    End Sub

    ''' <summary>
    ''' MsgBox blocks until the user answers and reports the button pressed, e.g. MsgBoxResult.No
    ''' under MsgBoxStyle.YesNo.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ShowVbMessage(prompt As Object, buttons As MsgBoxStyle, title As Object) As MsgBoxResult
        Return MsgBox(prompt, buttons, title)
    End Function

    ''' <summary>
    ''' Runs on the instance passed in, which need not be the My.Forms default instance.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeConfirmBackupRelocation(target As Object)
        DirectCast(target, frmApplicationSettings).ConfirmBackupRelocation()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeEnsureFolderStructure(target As Object, value As Object)
        DirectCast(target, WeldaLio.IOfunctions).EnsureFolderStructure(DirectCast(value, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeSaveSettings(target As Object)
        DirectCast(target, frmApplicationSettings).SaveSettings()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeSaveSettingsFile(target As Object)
        DirectCast(target, WeldaLio.IOfunctions).SaveSettingsFile()
    End Sub

    ''' <summary>
    ''' This getter and GetWeldaLioMainWindow read the same My.Forms property, so both return the
    ''' same default instance.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWeldaLioMainForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmWeldaLioMain
    End Function

    ''' <summary>
    ''' Calls ApplyActivityClientMode on the given main form.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeRefreshActivityStatus(target As Object)
        DirectCast(target, frmWeldaLioMain).ApplyActivityClientMode()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeApplyExpenseSettings(target As Object)
        DirectCast(target, frmWeldaLioMain).ApplyExpensesClientMode()
    End Sub

    ''' <summary>
    ''' Calls ApplyProjectsMinimizedView on the given main form.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeApplyStartupOptions(target As Object)
        DirectCast(target, frmWeldaLioMain).ApplyProjectsMinimizedView()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWeldaLioMainWindow(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmWeldaLioMain
    End Function

    ''' <summary>
    ''' Visible reads False when any parent is hidden, even if the control's own flag was set to
    ''' True.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlVisible(target As Object) As Boolean
        Return DirectCast(target, Control).Visible
    End Function

    ''' <summary>
    ''' Left and Top are in the parent's client coordinates; for a top-level form they are screen
    ''' coordinates.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlLeft(target As Object) As Integer
        Return DirectCast(target, Control).Left
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlTop(target As Object) As Integer
        Return DirectCast(target, Control).Top
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlWidth(target As Object) As Integer
        Return DirectCast(target, Control).Width
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlHeight(target As Object) As Integer
        Return DirectCast(target, Control).Height
    End Function

    ''' <summary>
    ''' Close disposes a form shown modelessly but only hides one shown with ShowDialog, and a
    ''' FormClosing handler can cancel it.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub CloseForm(target As Object)
        DirectCast(target, Form).Close()
    End Sub

    ''' <summary>
    ''' After Dispose, the next My.Forms read of that form yields a fresh instance rather than this
    ''' one.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub DisposeComponent(target As Object)
        DirectCast(target, System.ComponentModel.Component).Dispose()
    End Sub

    ''' <summary>
    ''' Calls RefreshFilterLists on the given main form.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadReports(target As Object)
        DirectCast(target, frmWeldaLioMain).RefreshFilterLists()
    End Sub

    ''' <summary>
    ''' Each bounds setter raises its own Move or Resize, so setting all four in turn passes through
    ''' intermediate bounds.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlLeft(target As Object, value As Integer)
        DirectCast(target, Control).Left = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlTop(target As Object, value As Integer)
        DirectCast(target, Control).Top = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlWidth(target As Object, value As Integer)
        DirectCast(target, Control).Width = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlHeight(target As Object, value As Integer)
        DirectCast(target, Control).Height = value
    End Sub

    ''' <summary>
    ''' StrComp returns -1, 0 or 1 and treats Nothing as an empty string. "abc" against "ABC" gives
    ''' 0 when textCompare is True, but 1 when it is False, since binary compares code 97 with 65.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CompareStrings(first As Object, second As Object, textCompare As Boolean) As Integer
        Return StrComp(DirectCast(first, String), DirectCast(second, String), If(textCompare, CompareMethod.Text, CompareMethod.Binary))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTrayIcon(target As Object) As Object
        ' Reads NotifyIcon1 from the frmMain instance passed, so that form must already exist.
        Return DirectCast(target, frmMain).NotifyIcon1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTrayIconVisible(target As Object, value As Boolean)
        DirectCast(target, NotifyIcon).Visible = value
    End Sub

    ''' <summary>
    ''' Calls WriteSettingsExport on the given IOfunctions instance.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeFunctionStop(target As Object)
        DirectCast(target, WeldaLio.IOfunctions).WriteSettingsExport()
    End Sub

    ''' <summary>
    ''' End stops the process at once: code after the call, FormClosing and FormClosed handlers and
    ''' Finally blocks do not run.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub EndApplication()
        End
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeLoadSettings(target As Object)
        DirectCast(target, frmApplicationSettings).LoadSettings()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlEnabled(target As Object, value As Boolean)
        DirectCast(target, Control).Enabled = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrentAppDomain() As Object
        Return AppDomain.CurrentDomain
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMyApplication() As Object
        Return My.Application
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAppInfo(application As Object) As Object
        Return DirectCast(application, Microsoft.VisualBasic.ApplicationServices.ApplicationBase).Info
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAssemblyDirectory(info As Object) As Object
        Return DirectCast(info, Microsoft.VisualBasic.ApplicationServices.AssemblyInfo).DirectoryPath
    End Function

    ''' <summary>
    ''' SetData under a name that already holds a value replaces it; data may be Nothing.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetAppDomainData(domain As Object, name As Object, data As Object)
        DirectCast(domain, AppDomain).SetData(DirectCast(name, String), data)
    End Sub

    ''' <summary>
    ''' Reloads through LoadSettings, the same call InvokeLoadSettings makes.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RestoreSettingsDefaults(target As Object)
        DirectCast(target, frmApplicationSettings).LoadSettings()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyTable(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).Currency
    End Function

    ''' <summary>
    ''' Returns the row count reported by Fill; table must be the CurrencyDataTable of a
    ''' WeldaLioDbDataSet, typically from GetCurrencyTable.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillCurrencyTable(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.CurrencyTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.CurrencyDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataRows(table As Object) As Object
        Return DirectCast(table, DataTable).Rows
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataRowCount(rows As Object) As Integer
        Return DirectCast(rows, DataRowCollection).Count
    End Function

    ''' <summary>
    ''' Valid indexes run from 0 to GetDataRowCount minus 1, so a count of 3 allows 0, 1 and 2; any
    ''' other index throws IndexOutOfRangeException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataRowAt(rows As Object, index As Integer) As Object
        Return DirectCast(rows, DataRowCollection)(index)
    End Function

    ''' <summary>
    ''' A database NULL comes back as DBNull.Value, not Nothing, and ObjectToText and
    ''' ConvertToInteger throw InvalidCastException on DBNull.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataRowValue(row As Object, index As Integer) As Object
        Return DirectCast(row, DataRow)(index)
    End Function

    ''' <summary>
    ''' Returns its argument untouched, with no conversion.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBoxedObjectValue(value As Object) As Object
        Return value
    End Function

    ''' <summary>
    ''' Returns the zero-based index of the new item; a Nothing item throws ArgumentNullException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function AddComboBoxItem(items As Object, item As Object) As Integer
        Return DirectCast(items, ComboBox.ObjectCollection).Add(item)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesTable(dataSet As Object) As Object
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).Employees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillEmployeesTable(adapter As Object, table As Object) As Integer
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.EmployeesDataTable))
    End Function

    ''' <summary>
    ''' Setting Checked raises CheckedChanged only when the value changes, so a handler attached
    ''' through HookCheckBoxCheckedChanged runs unless it is unhooked first.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCheckBoxChecked(target As Object, value As Boolean)
        DirectCast(target, CheckBox).Checked = value
    End Sub

    ''' <summary>
    ''' Setting True on a RadioButton with AutoCheck also clears the other radio buttons in its
    ''' container, raising their CheckedChanged too.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetRadioButtonChecked(target As Object, value As Boolean)
        DirectCast(target, RadioButton).Checked = value
    End Sub

    ''' <summary>
    ''' 42 becomes "42" and -7 becomes "-7".
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IntToText(value As Integer) As Object
        Return CStr(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboBoxSelectedItem(target As Object, item As Object)
        DirectCast(target, ComboBox).SelectedItem = item
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboBoxText(target As Object) As Object
        Return DirectCast(target, ComboBox).Text
    End Function

    ''' <summary>
    ''' CInt parses the string as a number and rounds halves to even, so "2.5" gives 2 and "3.5"
    ''' gives 4. Nothing gives 0, non-numeric text throws InvalidCastException, and values beyond
    ''' Integer range throw OverflowException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ParseInteger(value As Object) As Integer
        Return CInt(DirectCast(value, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConcatThreeStrings(first As Object, second As Object, third As Object) As Object
        Return DirectCast(first, String) & DirectCast(second, String) & DirectCast(third, String)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboBoxText(target As Object, value As Object)
        DirectCast(target, ComboBox).Text = DirectCast(value, String)
    End Sub

    ''' <summary>
    ''' Math.Round without a mode rounds midpoints to the nearest even number: 2.5 gives 2, 3.5
    ''' gives 4 and -2.5 gives -2.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function RoundValue(value As Double) As Double
        Return Math.Round(value)
    End Function

    ''' <summary>
    ''' CStr formats using the current culture, so 1.5 may come out as "1.5" or "1,5". ParseSingle
    ''' reads with the same culture, so a round trip holds within one culture.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FloatToText(value As Single) As Object
        Return CStr(value)
    End Function

    ''' <summary>
    ''' Distinguishes Checked, Unchecked and Indeterminate, whereas IsCheckBoxChecked reports True
    ''' for both Checked and Indeterminate.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxState(target As Object) As CheckState
        Return DirectCast(target, CheckBox).CheckState
    End Function

    ''' <summary>
    ''' The result is returned as Object; GetArrayListItem, ClearArrayList and AddArrayListItem
    ''' require it to be an ArrayList.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function InvokeLoadColumnSettings(target As Object) As Object
        Return DirectCast(target, WeldaLio.IOfunctions).LoadColumnSettings()
    End Function

    ''' <summary>
    ''' Throws ArgumentOutOfRangeException for an index below 0 or at or beyond Count.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetArrayListItem(list As Object, index As Integer) As Object
        Return DirectCast(list, ArrayList)(index)
    End Function

    ''' <summary>
    ''' CInt on Object turns Nothing into 0 and parses numeric strings with half-to-even rounding,
    ''' but throws InvalidCastException on DBNull.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertToInteger(value As Object) As Integer
        Return CInt(value)
    End Function

    ''' <summary>
    ''' SetItemCheckState raises ItemCheck before the state changes, and the index must lie within
    ''' the list's Items.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCheckedListItemState(target As Object, index As Integer, state As CheckState)
        DirectCast(target, CheckedListBox).SetItemCheckState(index, state)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ClearArrayList(list As Object)
        DirectCast(list, ArrayList).Clear()
    End Sub

    ''' <summary>
    ''' Returns the index where the item landed, which equals Count before the call: a list of 2
    ''' items returns 2.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function AddArrayListItem(list As Object, item As Object) As Integer
        Return DirectCast(list, ArrayList).Add(item)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckedListItemState(target As Object, index As Integer) As CheckState
        Return DirectCast(target, CheckedListBox).GetItemCheckState(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeWriteListToFile(target As Object, list As Object)
        DirectCast(target, WeldaLio.IOfunctions).WriteListToFile(DirectCast(list, ArrayList))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboBoxSelectedItem(target As Object) As Object
        Return DirectCast(target, ComboBox).SelectedItem
    End Function

    ''' <summary>
    ''' CStr turns Nothing into Nothing, formats numbers with the current culture and throws
    ''' InvalidCastException on DBNull.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ObjectToText(value As Object) As Object
        Return CStr(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsCheckBoxChecked(target As Object) As Boolean
        Return DirectCast(target, CheckBox).Checked
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientReportActivityCheckBox(target As Object) As Object
        ' The checkbox getters return controls of the main form instance passed in; their results
        ' fit IsCheckBoxChecked and SetCheckBoxChecked.
        Return DirectCast(target, frmWeldaLioMain).chkClientReportModeActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFormTopMost(target As Object, value As Boolean)
        DirectCast(target, Form).TopMost = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMinimizedProjectsCheckBox(target As Object) As Object
        Return DirectCast(target, frmWeldaLioMain).chkMinimizedViewModeProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientReportExpensesCheckBox(target As Object) As Object
        Return DirectCast(target, frmWeldaLioMain).chkClientReportModeExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetOneCurrencyExpensesCheckBox(target As Object) As Object
        Return DirectCast(target, frmWeldaLioMain).chkOneCurrencyModeExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMainShowOnlyOpenProjectsTasksCheckBox(target As Object) As Object
        Return DirectCast(target, frmWeldaLioMain).chkShowOnlyOpenProjectsTasks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ParseSingle(value As Object) As Single
        ' CSng reads with the current culture, so "1,5" parses differently across cultures.
        ' Nothing gives 0 and non-numeric text throws InvalidCastException.
        Return CSng(DirectCast(value, String))
    End Function

    ''' <summary>
    ''' MessageBox.Show blocks and returns the pressed button, e.g. DialogResult.Yes for
    ''' MessageBoxButtons.YesNo.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ShowMessageDialog(text As Object, caption As Object, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
        Return MessageBox.Show(DirectCast(text, String), DirectCast(caption, String), buttons, icon)
    End Function

    ''' <summary>
    ''' Calls ResetFormDefaults on the given IOfunctions instance.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeResetFormDefaults(target As Object)
        DirectCast(target, WeldaLio.IOfunctions).ResetFormDefaults()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBigPopUpForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmBigPopUp
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFormWindowState(target As Object, state As FormWindowState)
        DirectCast(target, Form).WindowState = state
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmData
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ShowDataPanel(target As Object, panelName As Object)
        ' Passes the panel name through as a String; a non-String name fails the cast before
        ' ShowPanel runs.
        DirectCast(target, frmData).ShowPanel(DirectCast(panelName, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesPanel(target As Object) As Object
        Return DirectCast(target, frmData).PanelTasksTypes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPleaseWaitForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmPleaseWait
    End Function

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
    Friend Shared Function GetMouseButton(args As Object) As MouseButtons
        ' args must be a MouseEventArgs; a plain EventArgs throws InvalidCastException.
        Return DirectCast(args, MouseEventArgs).Button
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMousePosition() As Point
        ' MousePosition is in screen coordinates, not relative to any control; PointToClient
        ' converts it.
        Return Control.MousePosition
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetDropDownVisible(target As Object, value As Boolean)
        DirectCast(target, ToolStripDropDown).Visible = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmProject
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFileDialogFilter(dialog As Object, filter As Object)
        ' Filter takes description and pattern pairs joined by bars, e.g. "Text files|*.txt|All
        ' files|*.*"; an odd number of segments throws ArgumentException.
        DirectCast(dialog, FileDialog).Filter = DirectCast(filter, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFileDialogInitialDirectory(dialog As Object, directory As Object)
        DirectCast(dialog, FileDialog).InitialDirectory = DirectCast(directory, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ShowCommonDialog(dialog As Object) As DialogResult
        ' Accepts any CommonDialog, not only file dialogs; it blocks until the dialog closes and
        ' returns OK or Cancel for file dialogs.
        Return DirectCast(dialog, CommonDialog).ShowDialog()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSelectedFileName(dialog As Object) As Object
        ' After an OK result, FileName holds the full path of the chosen file.
        Return DirectCast(dialog, FileDialog).FileName
    End Function
End Class
