Option Strict Off
Option Explicit On

Imports System.Runtime.CompilerServices

' frmMain's missing wrappers (see frmMain.TrayMenus.vb): one statement each, over the form's controls, the forms
' (My.Forms), WeldaLio.IOfunctions and the licence check.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every member below is Shared and takes or returns Object, so callers can chain them without
    ''' naming any form or control type. GetTertiarySharedValue yields My.Forms, a form getter such
    ''' as GetDataForm turns that into a form, a control getter turns the form into a control, and a
    ''' setter such as SetControlVisible acts on it. Each cast is a DirectCast, which converts
    ''' nothing. An argument of the wrong type throws InvalidCastException at the cast, and Nothing
    ''' fails on the member access that follows. NoInlining keeps each wrapper a real call that the
    ''' JIT never folds into its caller.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTertiarySharedValue() As Object
        Return My.Forms
    End Function

    ''' <summary>
    ''' Returns the application object. Pass it to GetApplicationInfo and that result to
    ''' GetAssemblyDirectory to get the folder the assembly runs from. The cast in
    ''' GetApplicationInfo succeeds because the Windows Forms application object derives from
    ''' ApplicationBase.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPrimaryValue() As Object
        Return My.Application
    End Function

    ''' <summary>
    ''' Returns the computer object, which starts two chains: GetAudioDevice then PlayAudioFile for
    ''' sound, and GetComputerName for the machine name.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSecondarySharedValue() As Object
        Return My.Computer
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetApplicationInfo(app As Object) As Object
        Return DirectCast(app, Microsoft.VisualBasic.ApplicationServices.ApplicationBase).Info
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAssemblyDirectory(info As Object) As String
        ' DirectoryPath is the folder of the running assembly with no trailing separator, so a
        ' caller joining a file name onto it must add one.
        Return DirectCast(info, Microsoft.VisualBasic.ApplicationServices.AssemblyInfo).DirectoryPath
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAudioDevice(computer As Object) As Object
        Return DirectCast(computer, Microsoft.VisualBasic.Devices.Computer).Audio
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComputerName(computer As Object) As String
        ' My.Computer is a Devices.Computer, which inherits ServerComputer, so this cast to the
        ' base type succeeds on the object GetSecondarySharedValue returns. Name is the local
        ' machine name.
        Return DirectCast(computer, Microsoft.VisualBasic.Devices.ServerComputer).Name
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub PlayAudioFile(audio As Object, path As Object)
        ' Audio.Play with only a path plays a wave file in the background and returns at once. The
        ' path must be a boxed String, and a missing file throws instead of playing nothing.
        DirectCast(audio, Microsoft.VisualBasic.Devices.Audio).Play(DirectCast(path, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRecordSourceDetails(forms As Object) As Object
        ' Each form getter reads a default-instance property of My.Forms. That property creates
        ' the form on first read, and again after the previous instance was disposed, so a read
        ' can construct a form and run its constructor. This one yields the frmBigPopUp instance.
        Return DirectCast(forms, My.MyProject.MyForms).frmBigPopUp
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRecordSourceKey(forms As Object) As Object
        ' Yields the frmWeldaLioMain instance, whose panels and menu items are reached by the
        ' getters from GetActivityPanel to GetMenuSeparator.
        Return DirectCast(forms, My.MyProject.MyForms).frmWeldaLioMain
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmData
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSwitchTaskForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmSwitchTask
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmProject
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetVerifyDialogForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmVerifyDialog
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetVerifyPromptForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmVerifyPrompt
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLoadingDataForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmLoadingData
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPleaseWaitForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmPleaseWait
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRecordSourceElement(forms As Object) As Object
        ' Yields the frmActivateWeldaLio instance.
        Return DirectCast(forms, My.MyProject.MyForms).frmActivateWeldaLio
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRecordSourceName(forms As Object) As Object
        ' Yields the frmAskToReportWhenTurnedOn instance.
        Return DirectCast(forms, My.MyProject.MyForms).frmAskToReportWhenTurnedOn
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRealTimeForm(forms As Object) As Object
        ' Reads the same frmSwitchTask property as GetSwitchTaskForm, so both return one and the
        ' same instance.
        Return DirectCast(forms, My.MyProject.MyForms).frmSwitchTask
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRecordSourceSummary(forms As Object) As Object
        ' Yields the frmSupportTitle instance.
        Return DirectCast(forms, My.MyProject.MyForms).frmSupportTitle
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetApplicationSettingsForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmApplicationSettings
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimerTaskNotifyIcon(form As Object) As Object
        ' Each control getter casts its argument to one concrete form class, so it must be fed the
        ' matching form getter's result. This getter and the six after it need frmBigPopUp, which
        ' GetRecordSourceDetails returns.
        Return DirectCast(form, frmBigPopUp).TimerTaskAndNotifyIcon
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectListComboBox(form As Object) As Object
        Return DirectCast(form, frmBigPopUp).cBoxProjectListProjectTab
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTaskTypesComboBox(form As Object) As Object
        Return DirectCast(form, frmBigPopUp).cBoxTasksTypesProjectTab
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsEmployeeNameLabel(form As Object) As Object
        Return DirectCast(form, frmBigPopUp).lblEmployeeNameProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBuyWeldaLioLink(form As Object) As Object
        Return DirectCast(form, frmBigPopUp).lnkBuyWeldaLio
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRegisterLink(form As Object) As Object
        Return DirectCast(form, frmBigPopUp).lnkRegister
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBottomLinksPanel(form As Object) As Object
        Return DirectCast(form, frmBigPopUp).PanelBottomLinks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSwitchTimerNotifyIcon(form As Object) As Object
        ' These three getters need frmSwitchTask, from GetSwitchTaskForm or GetRealTimeForm. This
        ' TimerTaskAndNotifyIcon is that form's own member, separate from the frmBigPopUp member
        ' of the same name.
        Return DirectCast(form, frmSwitchTask).TimerTaskAndNotifyIcon
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSwitchProjectList(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).cBoxProjectList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSwitchTaskTypes(form As Object) As Object
        Return DirectCast(form, frmSwitchTask).cBoxTasksTypes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectNameLabel(form As Object) As Object
        ' The three label getters need frmVerifyPrompt, from GetVerifyPromptForm. Pair them with
        ' SetLabelText to fill in the label text.
        Return DirectCast(form, frmVerifyPrompt).lblProjectName
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTaskNameLabel(form As Object) As Object
        Return DirectCast(form, frmVerifyPrompt).lblTaskName
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeeNameLabel(form As Object) As Object
        Return DirectCast(form, frmVerifyPrompt).lblEmployeeName
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMessageTextLabel(form As Object) As Object
        ' Needs frmLoadingData. Calling RefreshControl after SetLabelText on this label makes a
        ' new message visible straight away.
        Return DirectCast(form, frmLoadingData).lblMessageText
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesPanel(form As Object) As Object
        Return DirectCast(form, frmData).PanelTasksTypes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesListPanelName(form As Object) As Object
        ' Unlike its neighbours, this returns the panel's Name string boxed as Object, not the
        ' panel. Passing the result to a control setter throws InvalidCastException.
        Return DirectCast(form, frmData).PanelEmployeesList.Name
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetActivityPanel(form As Object) As Object
        ' The getters from here to GetMenuSeparator need frmWeldaLioMain, from GetRecordSourceKey.
        ' Panels are Controls and go to SetControlVisible. Menu items and the separator are
        ' ToolStripItems and go to SetMenuItemVisible, because the Control setters cannot cast
        ' them.
        Return DirectCast(form, frmWeldaLioMain).PanelActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesPanel(form As Object) As Object
        Return DirectCast(form, frmWeldaLioMain).PanelExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsPanel(form As Object) As Object
        Return DirectCast(form, frmWeldaLioMain).PanelProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRegisterMenuItem(form As Object) As Object
        Return DirectCast(form, frmWeldaLioMain).ToolStripMenuItemRegisterWeldaLio
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetActivateMenuItem(form As Object) As Object
        Return DirectCast(form, frmWeldaLioMain).ToolStripMenuItemActivateWeldaLio
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBuyMenuItem(form As Object) As Object
        Return DirectCast(form, frmWeldaLioMain).ToolStripMenuItemBuyWeldaLio
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMenuSeparator(form As Object) As Object
        Return DirectCast(form, frmWeldaLioMain).ToolStripSeparator20
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ApplyDataFilter(form As Object, panelTag As Object)
        ' Forwards a String tag to frmData.ShowPanel. A tag of any other type throws at the cast
        ' before ShowPanel runs.
        DirectCast(form, frmData).ShowPanel(DirectCast(panelTag, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNotifyIcon1(form As Object) As Object
        ' The getters from here to GetToolStripSeparator4 need a frmMain instance. The timers are
        ' Windows Forms timers for StartTimer, StopTimer and SetTimerInterval, and the menu items
        ' and separators are ToolStripItems.
        Return DirectCast(form, frmMain).NotifyIcon1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimerCountForVerifyPopup(form As Object) As Object
        Return DirectCast(form, frmMain).TimerCountForVerifyPopup
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimerEndProgram(form As Object) As Object
        Return DirectCast(form, frmMain).TimerEndProgram
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimerHideMainWindow(form As Object) As Object
        Return DirectCast(form, frmMain).TimerHideMainWindow
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimerOpacityBigPopup(form As Object) As Object
        Return DirectCast(form, frmMain).TimerOpacityBigPopup
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripMenuItemActivityReport(form As Object) As Object
        Return DirectCast(form, frmMain).ToolStripMenuItemActivityReport
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripMenuItemAutoRemarks(form As Object) As Object
        Return DirectCast(form, frmMain).ToolStripMenuItemAutoRemarks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripMenuItemClients(form As Object) As Object
        Return DirectCast(form, frmMain).ToolStripMenuItemClients
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripMenuItemCurrencies(form As Object) As Object
        Return DirectCast(form, frmMain).ToolStripMenuItemCurrencies
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripMenuItemEmployees(form As Object) As Object
        Return DirectCast(form, frmMain).ToolStripMenuItemEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripMenuItemExit(form As Object) As Object
        Return DirectCast(form, frmMain).ToolStripMenuItemExit
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripMenuItemExpensesReport(form As Object) As Object
        Return DirectCast(form, frmMain).ToolStripMenuItemExpensesReport
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripMenuItemExpensesTypes(form As Object) As Object
        Return DirectCast(form, frmMain).ToolStripMenuItemExpensesTypes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripMenuItemHelp(form As Object) As Object
        Return DirectCast(form, frmMain).ToolStripMenuItemHelp
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripMenuItemNewProject(form As Object) As Object
        Return DirectCast(form, frmMain).ToolStripMenuItemNewProject
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripMenuItemPrivateTasks(form As Object) As Object
        Return DirectCast(form, frmMain).ToolStripMenuItemPrivateTasks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripMenuItemProjects(form As Object) As Object
        Return DirectCast(form, frmMain).ToolStripMenuItemProjectsList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripMenuItemPublicTasks(form As Object) As Object
        Return DirectCast(form, frmMain).ToolStripMenuItemPublicTasks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripMenuItemRealTime(form As Object) As Object
        Return DirectCast(form, frmMain).ToolStripMenuItemRealTime
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripMenuItemReports(form As Object) As Object
        ' Reads ToolStripMenuItemProjectsList, the same item GetToolStripMenuItemProjects returns,
        ' so changing the item through either getter changes it for both.
        Return DirectCast(form, frmMain).ToolStripMenuItemProjectsList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripMenuItemSettings(form As Object) As Object
        ' Returns ToolStripMenuItemApplicationSettings.
        Return DirectCast(form, frmMain).ToolStripMenuItemApplicationSettings
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripSeparator1(form As Object) As Object
        Return DirectCast(form, frmMain).ToolStripSeparator1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripSeparator2(form As Object) As Object
        Return DirectCast(form, frmMain).ToolStripSeparator2
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripSeparator3(form As Object) As Object
        Return DirectCast(form, frmMain).ToolStripSeparator3
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripSeparator4(form As Object) As Object
        Return DirectCast(form, frmMain).ToolStripSeparator4
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InvokeFormInit(form As Object)
        ' Runs InitializeEdition on the given form. It is an instance call, so the argument must
        ' be a real frmMain, not Nothing.
        DirectCast(form, frmMain).InitializeEdition()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RunFunctionsStart(io As Object)
        ' This wrapper and the three after it take an IOfunctions instance and forward one call
        ' each with no handling of their own. Any exception from the forwarded call reaches the
        ' caller unchanged.
        DirectCast(io, WeldaLio.IOfunctions).ReadSettingsFile()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFunctionsResult(io As Object) As Array
        ' The result is typed only as Array, so callers reach its elements through late binding
        ' under Option Strict Off.
        Return DirectCast(io, WeldaLio.IOfunctions).ReadActivationCodes()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RunFunctionsRefresh(io As Object)
        DirectCast(io, WeldaLio.IOfunctions).ControlLicense()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RunFunctionsWithArgument(io As Object, folder As Object)
        ' The folder must be a boxed String, because DirectCast will not turn any other value into
        ' one.
        DirectCast(io, WeldaLio.IOfunctions).StartErrorLog(DirectCast(folder, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ValidateActivationKey(validator As Object, code As Object) As Boolean
        ' Both activation wrappers take a ValidateActivationCode instance and a String code. This
        ' one returns the Boolean from CheckLicense unchanged.
        Return DirectCast(validator, ValidateActivationCode).CheckLicense(DirectCast(code, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GenerateActivationResult(validator As Object, code As Object) As Object
        ' Returns the result of GetLicenseKind as Object, whatever its declared type.
        Return DirectCast(validator, ValidateActivationCode).GetLicenseKind(DirectCast(code, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlVisible(control As Object, value As Boolean)
        ' The Control setters accept any Windows Forms control, not only the kinds their names
        ' mention. Setting Visible to False has the same effect as HideControl.
        DirectCast(control, System.Windows.Forms.Control).Visible = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsControlVisible(control As Object) As Boolean
        ' Visible reads False while any parent is hidden, even if the control's own flag is True.
        ' For example, it reads False right after being set True on a control inside a form that
        ' is not yet shown.
        Return DirectCast(control, System.Windows.Forms.Control).Visible
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub HideControl(control As Object)
        DirectCast(control, System.Windows.Forms.Control).Hide()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlEnabled(control As Object, value As Boolean)
        ' Disabling a control also makes all of its child controls unusable.
        DirectCast(control, System.Windows.Forms.Control).Enabled = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsControlEnabled(control As Object) As Boolean
        Return DirectCast(control, System.Windows.Forms.Control).Enabled
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlLeft(control As Object, value As Integer)
        ' Left is measured in pixels from the parent's client edge. For example, 20 places the
        ' control 20 pixels in.
        DirectCast(control, System.Windows.Forms.Control).Left = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlForeColor(control As Object, value As Object)
        ' The value must be a boxed System.Drawing.Color, such as GetRoyalBlueColor or
        ' GetOrangeRedColor returns. A boxed integer or a colour name string throws
        ' InvalidCastException.
        DirectCast(control, System.Windows.Forms.Control).ForeColor = DirectCast(value, System.Drawing.Color)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetLabelText(label As Object, value As Object)
        ' Works on any control, not only labels. A value that is not a String throws at the cast.
        DirectCast(label, System.Windows.Forms.Control).Text = DirectCast(value, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelText(label As Object) As String
        Return DirectCast(label, System.Windows.Forms.Control).Text
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlText(control As Object) As String
        ' Has the same body as GetLabelText.
        Return DirectCast(control, System.Windows.Forms.Control).Text
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RefreshControl(control As Object)
        ' Refresh invalidates the control and repaints it at once. A text change therefore shows
        ' even while the UI thread stays busy with the work that follows.
        DirectCast(control, System.Windows.Forms.Control).Refresh()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFormOpacity(form As Object, value As Double)
        ' Opacity runs from 0.0, fully transparent, to 1.0, opaque. For example, a fade in steps
        ' of 0.1 reaches 1.0 after ten calls.
        DirectCast(form, System.Windows.Forms.Form).Opacity = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFormTopMost(form As Object, value As Boolean)
        ' TopMost True keeps the form above windows that are not topmost, even after it loses
        ' focus.
        DirectCast(form, System.Windows.Forms.Form).TopMost = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsFormTopMost(form As Object) As Boolean
        Return DirectCast(form, System.Windows.Forms.Form).TopMost
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFormWindowState(form As Object, value As System.Windows.Forms.FormWindowState)
        DirectCast(form, System.Windows.Forms.Form).WindowState = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFormWindowState(form As Object) As System.Windows.Forms.FormWindowState
        Return DirectCast(form, System.Windows.Forms.Form).WindowState
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub CloseForm(form As Object)
        ' Close raises FormClosing, which can cancel the close, and disposes a form shown without
        ' ShowDialog. After that, My.Forms builds a fresh instance on the next read.
        DirectCast(form, System.Windows.Forms.Form).Close()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetMenuItemEnabled(item As Object, value As Boolean)
        ' Menu items are not Controls, so the ToolStripItem setters cast to ToolStripItem instead.
        ' SetMenuItemVisible and SetToolStripItemVisible have the same body.
        DirectCast(item, System.Windows.Forms.ToolStripItem).Enabled = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetMenuItemVisible(item As Object, value As Boolean)
        DirectCast(item, System.Windows.Forms.ToolStripItem).Visible = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetToolStripItemVisible(item As Object, value As Boolean)
        DirectCast(item, System.Windows.Forms.ToolStripItem).Visible = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetNotifyIconVisible(icon As Object, value As Boolean)
        ' Setting Visible to False removes the icon from the notification area until it is set
        ' True again.
        DirectCast(icon, System.Windows.Forms.NotifyIcon).Visible = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTimerInterval(timer As Object, value As Integer)
        ' Interval is in milliseconds and must be above zero, or the setter throws
        ' ArgumentOutOfRangeException. For example, 1000 ticks once a second.
        DirectCast(timer, System.Windows.Forms.Timer).Interval = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTimerEnabled(timer As Object, value As Boolean)
        ' Setting Enabled to True is the same as Start, and False the same as Stop. Tick fires on
        ' the UI thread.
        DirectCast(timer, System.Windows.Forms.Timer).Enabled = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsTimerEnabled(timer As Object) As Boolean
        Return DirectCast(timer, System.Windows.Forms.Timer).Enabled
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub StartTimer(timer As Object)
        DirectCast(timer, System.Windows.Forms.Timer).Start()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub StopTimer(timer As Object)
        DirectCast(timer, System.Windows.Forms.Timer).Stop()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMouseButton(e As Object) As System.Windows.Forms.MouseButtons
        ' The event argument must be a MouseEventArgs, so a plain EventArgs throws here. Button is
        ' a flags value, for example MouseButtons.Right for a right click.
        Return DirectCast(e, System.Windows.Forms.MouseEventArgs).Button
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub DisposeComponent(component As Object)
        ' Dispose releases the component. A disposed NotifyIcon leaves the tray, and a disposed
        ' timer never ticks again.
        DirectCast(component, System.ComponentModel.Component).Dispose()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRoyalBlueColor() As System.Drawing.Color
        ' Supplies a Color for SetControlForeColor. It is boxed when passed as Object, which is
        ' the form that setter's cast expects.
        Return System.Drawing.Color.RoyalBlue
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetOrangeRedColor() As System.Drawing.Color
        Return System.Drawing.Color.OrangeRed
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ShowHelpTopic(parent As Object, helpFile As Object, navigator As System.Windows.Forms.HelpNavigator, topic As Object)
        ' Opens the help file, with navigator choosing how topic is read, for example
        ' HelpNavigator.Topic with a page name. The parent control owns the help window.
        System.Windows.Forms.Help.ShowHelp(DirectCast(parent, System.Windows.Forms.Control), DirectCast(helpFile, String), navigator, topic)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ShowMsgBox(prompt As Object, style As MsgBoxStyle, title As Object) As MsgBoxResult
        ' MsgBox blocks until the user answers and returns the button pressed, for example
        ' MsgBoxResult.Yes under MsgBoxStyle.YesNo.
        Return MsgBox(prompt, style, title)
    End Function

    ''' <summary>
    ''' End stops the process at once. FormClosing and FormClosed handlers do not run and pending
    ''' Finally blocks are skipped, so anything that must be written has to be written before this
    ''' call.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub EndApplication()
        End
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CompareTextValues(first As Object, second As Object, textCompare As Boolean) As Integer
        ' CompareString returns a negative number, zero or a positive number. With textCompare
        ' True the comparison ignores case, so "abc" against "ABC" gives 0, while with False it
        ' gives a nonzero result. Nothing compares equal to an empty string.
        Return Microsoft.VisualBasic.CompilerServices.Operators.CompareString(DirectCast(first, String), DirectCast(second, String), textCompare)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConcatText(first As Object, second As Object) As Object
        ' String.Concat treats Nothing as empty, so ConcatText(Nothing, "x") gives "x". The result
        ' comes back boxed as Object.
        Return String.Concat(DirectCast(first, String), DirectCast(second, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSubstring(text As Object, start As Integer, length As Integer) As String
        ' start is zero-based, so "ABCDEF" with start 2 and length 3 gives "CDE". A start plus
        ' length past the end, such as 4 and 3 on that text, throws ArgumentOutOfRangeException.
        Return DirectCast(text, String).Substring(start, length)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function InsertText(text As Object, index As Integer, value As Object) As String
        ' index is zero-based and may equal the length. "ABCD" with 2 and "-" gives "AB-CD", and
        ' with 4 it appends.
        Return DirectCast(text, String).Insert(index, DirectCast(value, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertIntToText(value As Integer) As String
        ' Without a format string, ToString gives plain digits with a leading minus for negatives,
        ' for example -42 gives "-42". ConvertLongToText does the same for Long.
        Return value.ToString()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertLongToText(value As Long) As String
        Return value.ToString()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ParseLong(text As Object) As Long
        ' Long.Parse accepts surrounding white space and a sign. "12a" throws FormatException, a
        ' value past 9223372036854775807 throws OverflowException, and Nothing throws
        ' ArgumentNullException.
        Return Long.Parse(DirectCast(text, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRandomValue() As Single
        ' Rnd returns a Single from 0 up to but not including 1. Without Randomize, the sequence
        ' is the same on every run.
        Return VBMath.Rnd()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function RoundValue(value As Double) As Double
        ' Math.Round with one argument rounds halves to the even neighbour: 2.5 gives 2, 3.5 gives
        ' 4 and 2.6 gives 3.
        Return Math.Round(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrentDateTime() As Date
        ' Returns local time, not UTC.
        Return DateAndTime.Now
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ReadLineFromReader(reader As Object) As String
        ' ReadLine returns each line without its terminator and returns Nothing at the end of the
        ' stream, so a read loop stops on Nothing.
        Return DirectCast(reader, System.IO.StreamReader).ReadLine()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub CloseReader(reader As Object)
        DirectCast(reader, System.IO.StreamReader).Close()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub WriteTextToWriter(writer As Object, text As Object)
        ' Write adds no line break, so any separators must be in the text. Output stays buffered
        ' until CloseWriter flushes it.
        DirectCast(writer, System.IO.StreamWriter).Write(DirectCast(text, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub CloseWriter(writer As Object)
        DirectCast(writer, System.IO.StreamWriter).Close()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FileExistsAt(path As Object) As Boolean
        ' File.Exists returns False instead of throwing for Nothing, empty or malformed paths, and
        ' for paths the process cannot access.
        Return System.IO.File.Exists(DirectCast(path, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub CopyFileTo(source As Object, destination As Object)
        ' This overload never overwrites. A destination that already exists throws IOException,
        ' which FileExistsAt can rule out beforehand.
        System.IO.File.Copy(DirectCast(source, String), DirectCast(destination, String))
    End Sub

End Class
