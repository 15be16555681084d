Option Strict Off
Option Explicit On

Imports System.Runtime.CompilerServices

' The pop-up's missing Friend Shared wrappers (beside the block in frmBigPopUp.Wrappers.vb).
Partial Class frmBigPopUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Computed once, when the shared fields of frmBigPopUp are first initialized, from whatever
    ''' NativeLoader.DecodeText returns for the literal. If that call throws, the type fails to
    ''' initialize, and every shared wrapper in this class fails with it.
    ''' </summary>
    Private Shared ReadOnly PreamblerError As String = NativeLoader.DecodeText("RQByAHIAbwByAA==")

    ''' <summary>
    ''' Each pop-up getter takes the form as Object and reads one designer member through
    ''' DirectCast. Passing any type other than frmBigPopUp raises InvalidCastException. Nothing
    ''' passes the cast but then fails with NullReferenceException on the member read. NoInlining
    ''' keeps every wrapper a real, separate call that the JIT never folds into its caller. The
    ''' member comes back as Object, so callers hand it to the typed setters further down or cast it
    ''' themselves.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAddExpenseLinkLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).LinkLabelAddExpense
    End Function

    ''' <summary>
    ''' Each tab has its own note link label: away, expenses and project. The three getters here
    ''' return three distinct controls.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAddNoteAwayLinkLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).LinkLabelAddNoteAway
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAddNoteExpensesLinkLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).LinkLabelAddNoteExpenses
    End Function

    ''' <summary>
    ''' The project note link label is also returned by GetSaveRemarkProjectButton, so both getters
    ''' give the same object.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAddNoteProjectLinkLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).LinkLabelAddNoteProject
    End Function

    ''' <summary>
    ''' This is a Button, so SetButtonBaseText, SetControlEnabled and SetControlVisible all accept
    ''' it.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAddTaskAwayButton(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).btnAddTaskAway
    End Function

    ''' <summary>
    ''' Set its date with SetDateTimePickerValue. A date outside the picker's MinDate to MaxDate
    ''' range makes that setter throw ArgumentOutOfRangeException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAwayDateTimePicker(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).DateTimePickerAway
    End Function

    ''' <summary>
    ''' The timer wrappers below cast to System.Windows.Forms.Timer. Any timer read here must be of
    ''' that type before it can be started, stopped or given an interval through them.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBackupCheckTimer(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).TimerCheckIfToBackupNetworkDb
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckHibernationDateIdleTimer(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).TimerCheckHibernationDateIdle
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckIfToCompactDbTimer(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).TimerCheckIfToCompactDb
    End Function

    ''' <summary>
    ''' The colon labels for the away tab's from-time and to-time, the project tab and the running
    ''' timer are four separate Label controls. Each is reached by its own getter.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetColonFromAwayLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblColonFromAway
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetColonFromToProjectLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblColonFromToProject
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetColonTimerLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblColonTimer
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetColonToAwayLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblColonToAway
    End Function

    ''' <summary>
    ''' This is a different timer from TimerForUserAwayFromPc, so starting or stopping one leaves
    ''' the other as it was.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCountPausedMinutesTimer(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).TimerCountPausedMinutes
    End Function

    ''' <summary>
    ''' lblCurrencyAway is also what GetNoteAwayLabel, GetStatusAwayLabel and GetPriceAwayLabel
    ''' return. Text set through any of the four lands on this one label.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyAwayLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblCurrencyAway
    End Function

    ''' <summary>
    ''' Read or replace its text with GetComboText and SetComboText. Move its selection with
    ''' SetComboSelectedIndex or SetComboSelectedItem.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ComboBoxCurrency
    End Function

    ''' <summary>
    ''' The expense-total currency label is separate from the away and project currency labels.
    ''' Changing it does not touch them.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyExpenseTotalLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblCurrencyExpenseTotal
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyProjectLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblCurrencyProject
    End Function

    ''' <summary>
    ''' Returned as Object. StartTimer, StopTimer and SetTimerInterval drive it only if it is a
    ''' Windows Forms timer.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDelayUpdatingDBTimer(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).TimerDelayUpdatingDB
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDetectMouseStartMoveTimer(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).TimerDetectMouseStartMove
    End Function

    ''' <summary>
    ''' ComboBoxEmployeesAway is returned both here and by GetEmployeeCombo. The two getters are
    ''' interchangeable.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeeAwayComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ComboBoxEmployeesAway
    End Function

    ''' <summary>
    ''' The same away-tab employee combo as GetEmployeeAwayComboBox, not a second control.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeeCombo(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ComboBoxEmployeesAway
    End Function

    ''' <summary>
    ''' ComboBoxEmployeesExpenses is also what GetItemListComboBox returns.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeeExpensesComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ComboBoxEmployeesExpenses
    End Function

    ''' <summary>
    ''' Returns the expenses tab's employee combo, the same object GetEmployeeExpensesComboBox
    ''' gives.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetItemListComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ComboBoxEmployeesExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeeNameAwayLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblEmployeeNameAway
    End Function

    ''' <summary>
    ''' lblEmployeeNameExpenses is shared with GetSelectedItemLabel. Text set through either getter
    ''' shows on this single label.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeeNameExpensesLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblEmployeeNameExpenses
    End Function

    ''' <summary>
    ''' The same label as GetEmployeeNameExpensesLabel.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSelectedItemLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblEmployeeNameExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeeNameProjectsLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblEmployeeNameProjects
    End Function

    ''' <summary>
    ''' LinkLabel derives from Label, so these list links can go to GetLabelText and SetLabelText.
    ''' Their click events report the pressed mouse button through GetLinkClickedButton.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesListAwayLink(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lnkEmployeesListAway
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesListExpensesLink(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lnkEmployeesListExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesListRunningLinkLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lnkEmployeesListRunning
    End Function

    ''' <summary>
    ''' The project tab's employee combo is distinct from the away and expenses combos. It has only
    ''' this one getter.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesProjectComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ComboBoxEmployeesProject
    End Function

    ''' <summary>
    ''' The expenses picker is separate from the away picker. Setting one date does not move the
    ''' other.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesDateTimePicker(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).DateTimePickerExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesListExpensesTabComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).cBoxExpensesListExpensesTab
    End Function

    ''' <summary>
    ''' The away tab's from-time label and its hour and minute combos are three separate controls.
    ''' The to-time group further down mirrors them.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFromAwayLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblFromAway
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFromHourAwayComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).cBoxFromHourAway
    End Function

    ''' <summary>
    ''' lblFrom is separate from lblFromAway. It has only this getter.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFromLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblFrom
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFromMinuteAwayComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).cBoxFromMinuteAway
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetHoursLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblHours
    End Function

    ''' <summary>
    ''' The hours and minutes combos for the project tab's start time are two controls, each with
    ''' its own getter.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetHoursTaskStartProjectComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).cBoxHoursTaskStartProject
    End Function

    ''' <summary>
    ''' TimerForUserAwayFromPc is returned by GetIdleReminderTimer, GetPopUpTimer and GetTaskTimer.
    ''' Stopping, starting or changing the interval through any of them acts on the same timer.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetIdleReminderTimer(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).TimerForUserAwayFromPc
    End Function

    ''' <summary>
    ''' The same timer as GetIdleReminderTimer.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPopUpTimer(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).TimerForUserAwayFromPc
    End Function

    ''' <summary>
    ''' The same timer as GetIdleReminderTimer and GetPopUpTimer.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTaskTimer(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).TimerForUserAwayFromPc
    End Function

    ''' <summary>
    ''' The three watcher setters below all write EnableRaisingEvents. Any one of them turns
    ''' notifications for this watcher on or off.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMdbFileSystemWatcher(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).FileSystemWatcherMdb
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMinProjectLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblMinProject
    End Function

    ''' <summary>
    ''' Separate from lblReducedMinutesAway and txtBoxReducedMinutes. Each reduced-minutes control
    ''' has its own getter.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMinReducedProjectLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblMinReducedProject
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMinutesLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblMinutes
    End Function

    ''' <summary>
    ''' The minutes half of the project tab's start-time pair; GetHoursTaskStartProjectComboBox
    ''' gives the hours half.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMinutesTaskStartProjectComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).cBoxMinutesTaskStartProject
    End Function

    ''' <summary>
    ''' Returns lblCurrencyAway, the same label as GetCurrencyAwayLabel, GetStatusAwayLabel and
    ''' GetPriceAwayLabel.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNoteAwayLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblCurrencyAway
    End Function

    ''' <summary>
    ''' Also lblCurrencyAway.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetStatusAwayLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblCurrencyAway
    End Function

    ''' <summary>
    ''' Also lblCurrencyAway.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPriceAwayLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblCurrencyAway
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNoteExpensesLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblNoteExpenses
    End Function

    ''' <summary>
    ''' Together with SetFormOpacity, this timer is what the form's opacity steps can be driven
    ''' from. Each tick writes one opacity value.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetOpacityTimer(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).TimerOpacityBigPopup
    End Function

    ''' <summary>
    ''' Hide or show the panel with SetControlVisible. Bring it over other controls with
    ''' BringControlToFront.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPasswordPanel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).PanelPassword
    End Function

    ''' <summary>
    ''' A TextBox, so GetTextBoxText and SetTextBoxText accept it.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPasswordTextBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).txtBoxPassword
    End Function

    ''' <summary>
    ''' Pause, resume, start and stop are four buttons. Only btnStop has a second getter,
    ''' GetSaveTaskButton.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPauseButton(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).btnPause
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetResumeButton(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).btnResume
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetStartButton(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).btnStart
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetStopButton(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).btnStop
    End Function

    ''' <summary>
    ''' Returns btnStop, the same button as GetStopButton.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSaveTaskButton(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).btnStop
    End Function

    ''' <summary>
    ''' The price and units boxes are TextBox controls. Their text comes back as a string, and
    ''' ConvertToSingle can turn it into a number.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPriceAwayTextBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).txtBoxPriceAway
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPriceExpenseTextBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).txtBoxPriceExpense
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPricePerUnitLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblPricePerUnit
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPriceProjectTextBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).txtBoxPriceProject
    End Function

    ''' <summary>
    ''' cBoxProjectListAwayTab is returned by GetProjectAwayComboBox, GetProjectListAwayComboBox and
    ''' GetSelectionComboBox. All three give the same combo.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectAwayComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).cBoxProjectListAwayTab
    End Function

    ''' <summary>
    ''' The same combo as GetProjectAwayComboBox.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectListAwayComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).cBoxProjectListAwayTab
    End Function

    ''' <summary>
    ''' Also cBoxProjectListAwayTab.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSelectionComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).cBoxProjectListAwayTab
    End Function

    ''' <summary>
    ''' Each tab has its own project combo: expenses here, project next, away above. Filling one
    ''' leaves the others unchanged.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectListExpensesTabComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).cBoxProjectListExpensesTab
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectListProjectTabComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).cBoxProjectListProjectTab
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsListAwayLink(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lnkProjectsListAway
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsListExpensesLink(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lnkProjectsListExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsListRunningLinkLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lnkProjectsListRunning
    End Function

    ''' <summary>
    ''' Returns TabCurrentProject. Only Control-typed wrappers such as SetControlVisible can act on
    ''' it through this getter.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRecordingPanel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).TabCurrentProject
    End Function

    ''' <summary>
    ''' These reduced-minutes controls are a label and a text box. Their values are read as strings.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetReducedMinutesAwayLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblReducedMinutesAway
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetReducedMinutesTextBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).txtBoxReducedMinutes
    End Function

    ''' <summary>
    ''' The remark boxes are RichTextBox controls. Set them with SetRichTextBoxText: GetTextBoxText
    ''' and SetTextBoxText cast to TextBox, and a RichTextBox is not one.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRemarkAwayRichTextBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).RichTextBoxRemarkAway
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRemarkExpensesRichTextBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).RichTextBoxRemarkExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRemarkProjectRichTextBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).RichTextBoxRemarkProject
    End Function

    ''' <summary>
    ''' lblRemarkRunning is a Label. Its text goes through GetLabelText and SetLabelText.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRemarkRunningLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblRemarkRunning
    End Function

    ''' <summary>
    ''' Rebuild its entries with GetToolStripItems, ClearToolStripItems and AddToolStripItem. Adding
    ''' a string to a context menu strip's items creates a menu item with that text.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRemarksContextMenuStrip(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ContextMenuStripRemarks
    End Function

    ''' <summary>
    ''' Show a picture in this box with SetPictureBoxImage. Images from the star image list are
    ''' reached through GetImageListImages.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRotateStarPictureBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).PictureBoxRotateStar
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRunningTaskLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblRunningTask
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSaveExpensesButton(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).btnSaveExpenses
    End Function

    ''' <summary>
    ''' The separators are ToolStripItems, not Controls. SetToolStripItemVisible hides them;
    ''' SetControlVisible would throw InvalidCastException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSeparator1(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ToolStripSeparator1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSeparator3(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ToolStripSeparator3
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSeparator4(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ToolStripSeparator4
    End Function

    ''' <summary>
    ''' SetCheckBoxChecked on these boxes raises CheckedChanged whenever the value changes, so their
    ''' handlers run as if the user clicked.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetShowPriceAwayCheckBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).chkShowPriceAway
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetShowPriceProjectCheckBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).chkShowPriceProject
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetStarsImageList(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ImageListStars
    End Function

    ''' <summary>
    ''' txtBoxSupplierExpense is a TextBox, read and written through the TextBox text wrappers.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSupplierExpenseTextBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).txtBoxSupplierExpense
    End Function

    ''' <summary>
    ''' Switch tabs with SetTabControlSelectedIndex. The index counts from zero and must lie within
    ''' the tab count.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTabControl(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).TabControl1
    End Function

    ''' <summary>
    ''' TimerTaskAndNotifyIcon is separate from TimerForUserAwayFromPc and the other timers returned
    ''' here.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTaskAndNotifyIconTimer(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).TimerTaskAndNotifyIcon
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTaskNoteLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblTaskNote
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTaskStartAgoComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).cBoxTaskStartAgo
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTaskTimeTitleLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblTaskTimeTitle
    End Function

    ''' <summary>
    ''' These tasks-list links are LinkLabels, so the Label text wrappers accept them.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksListAwayLinkLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).LinklblTasksListAway
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksListProjectLinkLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).LinklblTasksListProject
    End Function

    ''' <summary>
    ''' The away and project tabs each have their own task-type combo.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesAwayComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).cBoxTasksTypesAwayTab
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesProjectTabComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).cBoxTasksTypesProjectTab
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimeLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblTime
    End Function

    ''' <summary>
    ''' The to-time label and its hour and minute combos mirror the from-time group above.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToAwayLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblToAway
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToHourAwayComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).cBoxToHourAway
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToMinuteAwayComboBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).cBoxToMinuteAway
    End Function

    ''' <summary>
    ''' Pass it to SetToolTipText with the control whose tip should change.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolTip1(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ToolTip1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTotalExpenseLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblTotalExpense
    End Function

    ''' <summary>
    ''' The units, total and price text boxes hold text. A computed total must be converted, for
    ''' example with ConvertSingleToString, before SetTextBoxText.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTotalExpenseTextBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).txtBoxTotalExpense
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetUnitsExpenseTextBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).txtBoxUnitsExpense
    End Function

    ''' <summary>
    ''' GetUnitsLabel returns lblUnitsExpense.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetUnitsLabel(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).lblUnitsExpense
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetUserRemarkAwayRichTextBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).RichTextBoxUserRemarkAway
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetUserRemarkExpensesRichTextBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).RichTextBoxUserRemarkExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetUserRemarkProjectRichTextBox(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).RichTextBoxUserRemarkProject
    End Function

    ''' <summary>
    ''' The pop-up's data set instance. The Get and Fill pairs below take it to reach typed tables
    ''' such as Projects and TasksTypes.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWeldaLioDbDataSet1(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).WeldaLioDbDataSet1
    End Function

    ''' <summary>
    ''' The menu items in this group are read from the pop-up. Most carry a "2" suffix, but
    ''' GetPublicTasksMenuItem, GetCurrenciesMenuItem, GetClientsMenuItem,
    ''' GetApplicationSettingsMenuItem and GetHelpMenuItem do not. The frmMain group below reverses
    ''' the suffix for exactly those five.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRealTimeMenuItem2(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).RealTimeToolStripMenuItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetActivityReportMenuItem2(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ActivityReportToolStripMenuItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesReportMenuItem2(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ToolStripMenuItemExpensesReport
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsListMenuItem2(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ToolStripMenuItemProjectsList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNewProjectMenuItem2(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).NewProjectToolStripMenuItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPrivateTasksMenuItem2(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).PrivateTasksToolStripMenuItem
    End Function

    ''' <summary>
    ''' One of the five pop-up menu getters without the "2" suffix; its frmMain twin is
    ''' GetPublicTasksMenuItem2.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPublicTasksMenuItem(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).PublicTasksToolStripMenuItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAutoRemarksMenuItem2(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ToolStripMenuItemAutoRemarks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrenciesMenuItem(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).CurrenciesToolStripMenuItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesTypesMenuItem2(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ExpensesTypesToolStripMenuItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientsMenuItem(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ClientsToolStripMenuItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesMenuItem2(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).EmployeesToolStripMenuItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetApplicationSettingsMenuItem(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ApplicationSettingsToolStripMenuItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetHelpMenuItem(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ToolStripMenuItemHelp
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExitMenuItem2(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ExitToolStripMenuItem
    End Function

    ''' <summary>
    ''' The pop-up's table adapters. Each goes to the Fill wrapper for its own table, such as
    ''' FillTasksList with the table from GetTasksList.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksListTableAdapter(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).TasksListTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsTableAdapter(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ProjectsTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesTableAdapter(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).TasksTypesTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientsTableAdapter(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ClientsTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesTableAdapter(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).EmployeesTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesTypesTableAdapter(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).ExpensesTypesTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAutoNoteTableAdapter(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).AutoNoteTableAdapter1
    End Function

    ''' <summary>
    ''' This adapter and the next are the pop-up's EmployeesRates and AssignEmployeesToProjects
    ''' adapters. FillEmployeesRates and FillAssignEmployeesToProjects cast them to those adapter
    ''' types.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesRatesTableAdapter(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).EmployeesRatesTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAssignEmployeesToProjectsTableAdapter(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).AssignEmployeesToProjectsTableAdapter
    End Function

    ''' <summary>
    ''' Returns LinkLabelAddNoteProject, a LinkLabel rather than a Button. SetButtonBaseText would
    ''' throw InvalidCastException on it, while the Label and Control wrappers accept it.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSaveRemarkProjectButton(popUp As Object) As Object
        Return DirectCast(popUp, frmBigPopUp).LinkLabelAddNoteProject
    End Function

    ''' <summary>
    ''' From here the getters cast their argument to frmMain, so passing the pop-up raises
    ''' InvalidCastException. Without the "2" suffix, names here give the frmMain item, except the
    ''' five noted above.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRealTimeMenuItem(mainForm As Object) As Object
        Return DirectCast(mainForm, frmMain).ToolStripMenuItemRealTime
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetActivityReportMenuItem(mainForm As Object) As Object
        Return DirectCast(mainForm, frmMain).ToolStripMenuItemActivityReport
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesReportMenuItem(mainForm As Object) As Object
        Return DirectCast(mainForm, frmMain).ToolStripMenuItemExpensesReport
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsListMenuItem(mainForm As Object) As Object
        Return DirectCast(mainForm, frmMain).ToolStripMenuItemProjectsList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNewProjectMenuItem(mainForm As Object) As Object
        Return DirectCast(mainForm, frmMain).ToolStripMenuItemNewProject
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPrivateTasksMenuItem(mainForm As Object) As Object
        Return DirectCast(mainForm, frmMain).ToolStripMenuItemPrivateTasks
    End Function

    ''' <summary>
    ''' The frmMain public-tasks item; GetPublicTasksMenuItem gives the pop-up's.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPublicTasksMenuItem2(mainForm As Object) As Object
        Return DirectCast(mainForm, frmMain).ToolStripMenuItemPublicTasks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAutoRemarksMenuItem(mainForm As Object) As Object
        Return DirectCast(mainForm, frmMain).ToolStripMenuItemAutoRemarks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrenciesMenuItem2(mainForm As Object) As Object
        Return DirectCast(mainForm, frmMain).ToolStripMenuItemCurrencies
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesTypesMenuItem(mainForm As Object) As Object
        Return DirectCast(mainForm, frmMain).ToolStripMenuItemExpensesTypes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientsMenuItem2(mainForm As Object) As Object
        Return DirectCast(mainForm, frmMain).ToolStripMenuItemClients
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesMenuItem(mainForm As Object) As Object
        Return DirectCast(mainForm, frmMain).ToolStripMenuItemEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetApplicationSettingsMenuItem2(mainForm As Object) As Object
        Return DirectCast(mainForm, frmMain).ToolStripMenuItemApplicationSettings
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetHelpMenuItem2(mainForm As Object) As Object
        Return DirectCast(mainForm, frmMain).ToolStripMenuItemHelp
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExitMenuItem(mainForm As Object) As Object
        Return DirectCast(mainForm, frmMain).ToolStripMenuItemExit
    End Function

    ''' <summary>
    ''' TimerCountForVerifyPopup belongs to frmMain, not to the pop-up.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimerCountForVerifyPopup(mainForm As Object) As Object
        Return DirectCast(mainForm, frmMain).TimerCountForVerifyPopup
    End Function

    ''' <summary>
    ''' Casts to frmAbout. Read or set its version label through the Label text wrappers.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAboutVersionLabel(aboutForm As Object) As Object
        Return DirectCast(aboutForm, frmAbout).lblVersion
    End Function

    ''' <summary>
    ''' Casts to frmWeldaLioMain, not frmMain, even though the parameter is named mainForm. A
    ''' frmMain instance here throws InvalidCastException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAwayPanel(mainForm As Object) As Object
        Return DirectCast(mainForm, frmWeldaLioMain).PanelManagement
    End Function

    ''' <summary>
    ''' The frmData getters need a frmData instance, such as the one GetDataForm returns.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelTasksTypes(dataForm As Object) As Object
        Return DirectCast(dataForm, frmData).PanelTasksTypes
    End Function

    ''' <summary>
    ''' GetStatusComboBox and GetComboBox both return ComboBoxProjectNamePrivateTasks.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetStatusComboBox(dataForm As Object) As Object
        Return DirectCast(dataForm, frmData).ComboBoxProjectNamePrivateTasks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboBox(dataForm As Object) As Object
        Return DirectCast(dataForm, frmData).ComboBoxProjectNamePrivateTasks
    End Function

    ''' <summary>
    ''' The switch-task form's btnStop, distinct from the pop-up's btnStop that GetStopButton
    ''' returns.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetStopButton2(switchTask As Object) As Object
        Return DirectCast(switchTask, frmSwitchTask).btnStop
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMessageTextLabel(loadingForm As Object) As Object
        Return DirectCast(loadingForm, frmLoadingData).lblMessageText
    End Function

    ''' <summary>
    ''' Returns the My.Forms collection of default form instances. The getters after this one cast
    ''' it back to My.MyProject.MyForms to reach each form.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSharedResourceValue() As Object
        Return My.Forms
    End Function

    ''' <summary>
    ''' Reading a form property of My.Forms creates that form's default instance when none exists or
    ''' the old one was disposed. The read can therefore run the form's constructor.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function InvokeCnltnOppM5(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmMain
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAboutForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmAbout
    End Function

    ''' <summary>
    ''' Yields the frmData default instance that GetPanelTasksTypes, GetComboBox and
    ''' ShowDataFormPanel expect.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmData
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLoadingDataForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmLoadingData
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ReadS2ahValue(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmVerifyPrompt
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPleaseWaitForm(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmPleaseWait
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSwitchTaskForm2(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmSwitchTask
    End Function

    ''' <summary>
    ''' Yields the frmAskIfToReduceMinutes default instance, created on first read as for every
    ''' My.Forms entry.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAskIfToReduceMinutesForm2(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmAskIfToReduceMinutes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ReadDBrtValue(forms As Object) As Object
        Return DirectCast(forms, My.MyProject.MyForms).frmRegister
    End Function

    ''' <summary>
    ''' ReloadPopUpTables and TriggerPopUpRefresh both call ReloadData on the pop-up and do the same
    ''' thing.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ReloadPopUpTables(popUp As Object)
        DirectCast(popUp, frmBigPopUp).ReloadData()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub FillAutoRemarksMenu(popUp As Object)
        DirectCast(popUp, frmBigPopUp).LoadAutoRemarksMenu()
    End Sub

    ''' <summary>
    ''' The flag is forwarded unchanged to InitializeForm.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub InitializePopUpForm(popUp As Object, showSupportForm As Boolean)
        DirectCast(popUp, frmBigPopUp).InitializeForm(showSupportForm)
    End Sub

    ''' <summary>
    ''' The text is cast, not converted. A String or Nothing passes, but a boxed number raises
    ''' InvalidCastException, so convert first with ConvertToString or IntegerToString.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ShowPopUpStatus(popUp As Object, text As Object)
        DirectCast(popUp, frmBigPopUp).ShowStatus(DirectCast(text, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RunPopUpShutdown(popUp As Object)
        DirectCast(popUp, frmBigPopUp).RunShutdownSequence()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RunPopUpStartup(popUp As Object)
        DirectCast(popUp, frmBigPopUp).RunStartupSequence()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub LogOutPopUpEmployee(popUp As Object)
        DirectCast(popUp, frmBigPopUp).LogOutEmployee()
    End Sub

    ''' <summary>
    ''' OpenMainWindowProjects calls RestoreWindowState on the pop-up and nothing else.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub OpenMainWindowProjects(popUp As Object)
        DirectCast(popUp, frmBigPopUp).RestoreWindowState()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ClearAwayTab(popUp As Object)
        DirectCast(popUp, frmBigPopUp).ResetAwayTab()
    End Sub

    ''' <summary>
    ''' Each Fill...Tab wrapper calls the pop-up's own loader for one tab's combo. They do not share
    ''' data with the Fill wrappers for tables further down.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub FillProjectTabProjects(popUp As Object)
        DirectCast(popUp, frmBigPopUp).LoadProjectTabProjects()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub FillProjectTabTaskTypes(popUp As Object)
        DirectCast(popUp, frmBigPopUp).LoadProjectTabTaskTypes()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub FillAwayTabProjects(popUp As Object)
        DirectCast(popUp, frmBigPopUp).LoadAwayTabProjects()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub FillExpensesTabProjects(popUp As Object)
        DirectCast(popUp, frmBigPopUp).LoadExpensesTabProjects()
    End Sub

    ''' <summary>
    ''' The three flags are passed to ApplyDisplayOptions in the same order, so swapping arguments
    ''' at a call site swaps their meaning.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ApplyPopUpFlags(popUp As Object, first As Boolean, second As Boolean, third As Boolean)
        DirectCast(popUp, frmBigPopUp).ApplyDisplayOptions(first, second, third)
    End Sub

    ''' <summary>
    ''' Each of the four keys is cast to String, so Nothing passes but non-strings throw. They go to
    ''' LookupRate in the order employee, cost code, job, task type, and the Single it returns is
    ''' passed back.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CalculateProjectPrice(popUp As Object, employee As Object, costCode As Object, job As Object, taskType As Object) As Single
        Return DirectCast(popUp, frmBigPopUp).LookupRate(DirectCast(employee, String), DirectCast(costCode, String), DirectCast(job, String), DirectCast(taskType, String))
    End Function

    ''' <summary>
    ''' Returns the Boolean that ValidateTimeInputs gives, with nothing added.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CanSaveTask(popUp As Object) As Boolean
        Return DirectCast(popUp, frmBigPopUp).ValidateTimeInputs()
    End Function

    ''' <summary>
    ''' The end time is passed by value to SaveTaskEndTime; GetVbNow can supply the current local
    ''' time.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SavePopUpTaskEndTime(popUp As Object, endTime As Date)
        DirectCast(popUp, frmBigPopUp).SaveTaskEndTime(endTime)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub PrepareEmployeesList(popUp As Object)
        DirectCast(popUp, frmBigPopUp).LoadEmployeesLists()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub LogInPopUpEmployee(popUp As Object)
        DirectCast(popUp, frmBigPopUp).LogInEmployee()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub BackupPopUpDatabase(popUp As Object)
        DirectCast(popUp, frmBigPopUp).BackupDatabase()
    End Sub

    ''' <summary>
    ''' The same call as ReloadPopUpTables.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub TriggerPopUpRefresh(popUp As Object)
        DirectCast(popUp, frmBigPopUp).ReloadData()
    End Sub

    ''' <summary>
    ''' Reads the pop-up's BackupPending value each time; nothing is cached here.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsBackupPending(popUp As Object) As Boolean
        Return DirectCast(popUp, frmBigPopUp).BackupPending
    End Function

    ''' <summary>
    ''' Casts to WeldaLio.IOfunctions and calls SaveSettingsFile on that instance.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SaveIoSettingsFile(ioFunctions As Object)
        DirectCast(ioFunctions, WeldaLio.IOfunctions).SaveSettingsFile()
    End Sub

    ''' <summary>
    ''' Only the form argument is used: taskId is not passed on, and the call shows the activity
    ''' report of frmWeldaLioMain.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ReloadMonitoredTask(mainForm As Object, taskId As Object)
        DirectCast(mainForm, frmWeldaLioMain).ShowActivityReport()
    End Sub

    ''' <summary>
    ''' The panel name is cast to String and passed to ShowPanel unchanged.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ShowDataFormPanel(dataForm As Object, panelName As Object)
        DirectCast(dataForm, frmData).ShowPanel(DirectCast(panelName, String))
    End Sub

    ''' <summary>
    ''' The Get and Fill wrappers work in pairs: take a typed table from the data set, then fill it
    ''' with the matching adapter. A table of another type raises InvalidCastException. Typed
    ''' adapters clear the table before filling by default, so a refill replaces rows rather than
    ''' appending, and the row count Fill returns is dropped here.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjects(dataSet As Object) As Object
        Return DirectCast(dataSet, WeldaLioDbDataSet).Projects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub FillProjects(adapter As Object, table As Object)
        DirectCast(adapter, WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter).Fill(DirectCast(table, WeldaLioDbDataSet.ProjectsDataTable))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypes(dataSet As Object) As Object
        Return DirectCast(dataSet, WeldaLioDbDataSet).TasksTypes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub FillTasksTypes(adapter As Object, table As Object)
        DirectCast(adapter, WeldaLioDbDataSetTableAdapters.TasksTypesTableAdapter).Fill(DirectCast(table, WeldaLioDbDataSet.TasksTypesDataTable))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployees(dataSet As Object) As Object
        Return DirectCast(dataSet, WeldaLioDbDataSet).Employees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub FillEmployees(adapter As Object, table As Object)
        DirectCast(adapter, WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter).Fill(DirectCast(table, WeldaLioDbDataSet.EmployeesDataTable))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesTypes(dataSet As Object) As Object
        Return DirectCast(dataSet, WeldaLioDbDataSet).ExpensesTypes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub FillExpensesTypes(adapter As Object, table As Object)
        DirectCast(adapter, WeldaLioDbDataSetTableAdapters.ExpensesTypesTableAdapter).Fill(DirectCast(table, WeldaLioDbDataSet.ExpensesTypesDataTable))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksList(dataSet As Object) As Object
        Return DirectCast(dataSet, WeldaLioDbDataSet).TasksList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub FillTasksList(adapter As Object, table As Object)
        DirectCast(adapter, WeldaLioDbDataSetTableAdapters.TasksListTableAdapter).Fill(DirectCast(table, WeldaLioDbDataSet.TasksListDataTable))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClients(dataSet As Object) As Object
        Return DirectCast(dataSet, WeldaLioDbDataSet).Clients
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub FillClients(adapter As Object, table As Object)
        DirectCast(adapter, WeldaLioDbDataSetTableAdapters.ClientsTableAdapter).Fill(DirectCast(table, WeldaLioDbDataSet.ClientsDataTable))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAutoNote(dataSet As Object) As Object
        Return DirectCast(dataSet, WeldaLioDbDataSet).AutoNote
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub FillAutoNote(adapter As Object, table As Object)
        DirectCast(adapter, WeldaLioDbDataSetTableAdapters.AutoNoteTableAdapter).Fill(DirectCast(table, WeldaLioDbDataSet.AutoNoteDataTable))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesRates(dataSet As Object) As Object
        Return DirectCast(dataSet, WeldaLioDbDataSet).EmployeesRates
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub FillEmployeesRates(adapter As Object, table As Object)
        DirectCast(adapter, WeldaLioDbDataSetTableAdapters.EmployeesRatesTableAdapter).Fill(DirectCast(table, WeldaLioDbDataSet.EmployeesRatesDataTable))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAssignEmployeesToProjects(dataSet As Object) As Object
        Return DirectCast(dataSet, WeldaLioDbDataSet).AssignEmployeesToProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub FillAssignEmployeesToProjects(adapter As Object, table As Object)
        DirectCast(adapter, WeldaLioDbDataSetTableAdapters.AssignEmployeesToProjectsTableAdapter).Fill(DirectCast(table, WeldaLioDbDataSet.AssignEmployeesToProjectsDataTable))
    End Sub

    ''' <summary>
    ''' The typed table's Count equals its Rows.Count, so an empty AutoNote table gives 0.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAutoNoteCount(table As Object) As Integer
        Return DirectCast(table, WeldaLioDbDataSet.AutoNoteDataTable).Count
    End Function

    ''' <summary>
    ''' Takes any DataTable, typed tables included since they derive from it, and returns its
    ''' DataRowCollection for the row wrappers below.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRows(table As Object) As Object
        Return DirectCast(table, DataTable).Rows
    End Function

    ''' <summary>
    ''' The index counts from zero. A value below zero or not below GetRowCount raises
    ''' IndexOutOfRangeException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRowAt(rows As Object, index As Integer) As Object
        Return DirectCast(rows, DataRowCollection).Item(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRowCount(rows As Object) As Integer
        Return DirectCast(rows, DataRowCollection).Count
    End Function

    ''' <summary>
    ''' Find looks up rows by the table's primary key. It returns Nothing when no row matches and
    ''' throws MissingPrimaryKeyException if the table has no key.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FindDataRow(rows As Object, key As Object) As Object
        Return DirectCast(rows, DataRowCollection).Find(key)
    End Function

    ''' <summary>
    ''' A null field comes back as DBNull.Value, not Nothing, and CStr on it throws. A column name
    ''' the table lacks raises ArgumentException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRowValue(row As Object, columnName As Object) As Object
        Return DirectCast(row, DataRow).Item(DirectCast(columnName, String))
    End Function

    ''' <summary>
    ''' The Control wrappers accept any Control: forms, panels, labels, text boxes, combos and
    ''' buttons. Menu items and separators are ToolStripItems and need the ToolStrip wrappers
    ''' instead.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub BringControlToFront(control As Object)
        DirectCast(control, Control).BringToFront()
    End Sub

    ''' <summary>
    ''' Focus returns False when the control cannot take focus, for example while hidden or
    ''' disabled. That result is dropped here.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub FocusControl(control As Object)
        DirectCast(control, Control).Focus()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsControlVisible(control As Object) As Boolean
        Return DirectCast(control, Control).Visible
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsControlEnabled(control As Object) As Boolean
        Return DirectCast(control, Control).Enabled
    End Function

    ''' <summary>
    ''' Hiding a container hides its children as well, though each child keeps its own Visible
    ''' setting.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlVisible(control As Object, value As Boolean)
        DirectCast(control, Control).Visible = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlEnabled(control As Object, value As Boolean)
        DirectCast(control, Control).Enabled = value
    End Sub

    ''' <summary>
    ''' GetBrownColor returns a Color that can be passed straight to this setter.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlForeColor(control As Object, value As Color)
        DirectCast(control, Control).ForeColor = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlFont(control As Object, value As Font)
        DirectCast(control, Control).Font = value
    End Sub

    ''' <summary>
    ''' Left and Top are measured in pixels from the parent's client area. Centering a
    ''' 100-pixel-wide control in a 330-pixel client area gives (330 - 100) \ 2 = 115, using
    ''' GetControlWidth for the 100.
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
    Friend Shared Function GetControlWidth(control As Object) As Integer
        Return DirectCast(control, Control).Width
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlHeight(control As Object) As Integer
        Return DirectCast(control, Control).Height
    End Function

    ''' <summary>
    ''' A TopMost form stays above windows that are not topmost until the value is set back to
    ''' False.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFormTopMost(form As Object, value As Boolean)
        DirectCast(form, Form).TopMost = value
    End Sub

    ''' <summary>
    ''' Opacity runs from 0.0 (invisible) to 1.0 (opaque), and values outside that range are
    ''' clamped. A fade stepping 0.1 per tick reaches 1.0 after ten ticks from 0.0.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFormOpacity(form As Object, value As Double)
        DirectCast(form, Form).Opacity = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetWindowState(form As Object, value As FormWindowState)
        DirectCast(form, Form).WindowState = value
    End Sub

    ''' <summary>
    ''' After Dispose the component must not be used again. For a form read from My.Forms, the next
    ''' read there creates a new instance.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub DisposeComponent(component As Object)
        DirectCast(component, System.ComponentModel.Component).Dispose()
    End Sub

    ''' <summary>
    ''' Application.Exit asks every message loop to close its forms and then returns. Code after the
    ''' call still runs, and a FormClosing handler can cancel the close.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ExitApplication()
        Application.Exit()
    End Sub

    ''' <summary>
    ''' LinkLabel derives from Label, so link labels are accepted here as well as plain labels.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelText(label As Object) As Object
        Return DirectCast(label, Label).Text
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetLabelText(label As Object, text As Object)
        DirectCast(label, Label).Text = DirectCast(text, String)
    End Sub

    ''' <summary>
    ''' Only a TextBox passes the cast; a RichTextBox raises InvalidCastException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxText(textBox As Object) As Object
        Return DirectCast(textBox, TextBox).Text
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTextBoxText(textBox As Object, text As Object)
        DirectCast(textBox, TextBox).Text = DirectCast(text, String)
    End Sub

    ''' <summary>
    ''' Setting Text replaces the whole content, formatting included.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetRichTextBoxText(richTextBox As Object, text As Object)
        DirectCast(richTextBox, RichTextBox).Text = DirectCast(text, String)
    End Sub

    ''' <summary>
    ''' TextBoxBase covers both TextBox and RichTextBox, so one setter serves the price boxes and
    ''' the remark boxes.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTextBoxBaseBorderStyle(textBox As Object, value As BorderStyle)
        DirectCast(textBox, TextBoxBase).BorderStyle = value
    End Sub

    ''' <summary>
    ''' ButtonBase covers Button, CheckBox and RadioButton. A LinkLabel is not one.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetButtonBaseText(button As Object, text As Object)
        DirectCast(button, ButtonBase).Text = DirectCast(text, String)
    End Sub

    ''' <summary>
    ''' Setting a different value raises CheckedChanged, so handlers run during the call.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCheckBoxChecked(checkBox As Object, value As Boolean)
        DirectCast(checkBox, CheckBox).Checked = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboText(comboBox As Object) As Object
        Return DirectCast(comboBox, ComboBox).Text
    End Function

    ''' <summary>
    ''' Replaces the whole edit text and raises TextChanged.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboText(comboBox As Object, text As Object)
        DirectCast(comboBox, ComboBox).Text = DirectCast(text, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboSelectedIndex(comboBox As Object) As Integer
        Return DirectCast(comboBox, ComboBox).SelectedIndex
    End Function

    ''' <summary>
    ''' SelectedIndex -1 clears the selection. Any other value outside 0 to item count minus one
    ''' raises ArgumentOutOfRangeException, and a valid change raises SelectedIndexChanged.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboSelectedIndex(comboBox As Object, index As Integer)
        DirectCast(comboBox, ComboBox).SelectedIndex = index
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboSelectedItem(comboBox As Object, item As Object)
        DirectCast(comboBox, ComboBox).SelectedItem = item
    End Sub

    ''' <summary>
    ''' SelectedText replaces only the highlighted part of the edit text, unlike SetComboText, which
    ''' replaces it all.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboSelectedText(comboBox As Object, text As Object)
        DirectCast(comboBox, ComboBox).SelectedText = DirectCast(text, String)
    End Sub

    ''' <summary>
    ''' With DropDownList the user can only pick listed items; with DropDown typing is allowed.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboBoxDropDownStyle(comboBox As Object, value As ComboBoxStyle)
        DirectCast(comboBox, ComboBox).DropDownStyle = value
    End Sub

    ''' <summary>
    ''' Returns the combo's ObjectCollection, which GetComboItemCount expects.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboBoxItems(comboBox As Object) As Object
        Return DirectCast(comboBox, ComboBox).Items
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboItemCount(items As Object) As Integer
        Return DirectCast(items, ComboBox.ObjectCollection).Count
    End Function

    ''' <summary>
    ''' A date outside MinDate to MaxDate raises ArgumentOutOfRangeException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetDateTimePickerValue(picker As Object, value As Date)
        DirectCast(picker, DateTimePicker).Value = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTabControlSelectedIndex(tabControl As Object, index As Integer)
        DirectCast(tabControl, TabControl).SelectedIndex = index
    End Sub

    ''' <summary>
    ''' Assigns the tip that toolTip shows for that one control; other controls keep theirs.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetToolTipText(toolTip As Object, control As Object, text As Object)
        DirectCast(toolTip, ToolTip).SetToolTip(DirectCast(control, Control), DirectCast(text, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetPictureBoxImage(pictureBox As Object, image As Object)
        DirectCast(pictureBox, PictureBox).Image = DirectCast(image, Image)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetImageListImages(imageList As Object) As Object
        Return DirectCast(imageList, ImageList).Images
    End Function

    ''' <summary>
    ''' NotifyIcon caps its tooltip text length, and a longer string raises
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetNotifyIconText(notifyIcon As Object, text As Object)
        DirectCast(notifyIcon, NotifyIcon).Text = DirectCast(text, String)
    End Sub

    ''' <summary>
    ''' Both ToolStripItem setters accept menu items and separators alike.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetMenuItemEnabled(item As Object, value As Boolean)
        DirectCast(item, ToolStripItem).Enabled = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetToolStripItemVisible(item As Object, value As Boolean)
        DirectCast(item, ToolStripItem).Visible = value
    End Sub

    ''' <summary>
    ''' Returns the strip's item collection, which ClearToolStripItems and AddToolStripItem expect.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripItems(toolStrip As Object) As Object
        Return DirectCast(toolStrip, ToolStrip).Items
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ClearToolStripItems(items As Object)
        DirectCast(items, ToolStripItemCollection).Clear()
    End Sub

    ''' <summary>
    ''' The owning strip chooses the kind of item created for the text; the new item is not returned
    ''' here.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub AddToolStripItem(items As Object, text As Object)
        DirectCast(items, ToolStripItemCollection).Add(DirectCast(text, String))
    End Sub

    ''' <summary>
    ''' ClickedItem comes from an ItemClicked event, and GetToolStripItemText reads its text.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClickedToolStripItem(args As Object) As Object
        Return DirectCast(args, ToolStripItemClickedEventArgs).ClickedItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripItemText(item As Object) As Object
        Return DirectCast(item, ToolStripItem).Text
    End Function

    ''' <summary>
    ''' MouseButtons is a flags value, so compare it against MouseButtons.Left or
    ''' MouseButtons.Right.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMouseButton(args As Object) As MouseButtons
        Return DirectCast(args, MouseEventArgs).Button
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLinkClickedButton(args As Object) As MouseButtons
        Return DirectCast(args, LinkLabelLinkClickedEventArgs).Button
    End Function

    ''' <summary>
    ''' KeyCode holds the key without the Shift, Ctrl or Alt modifiers, so pressing Enter and
    ''' Ctrl+Enter both give Keys.Enter.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetKeyCodeFromArgs(args As Object) As Keys
        Return DirectCast(args, KeyEventArgs).KeyCode
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsTimerEnabled(timer As Object) As Boolean
        Return DirectCast(timer, System.Windows.Forms.Timer).Enabled
    End Function

    ''' <summary>
    ''' Enabled True has the same effect as StartTimer, and False the same as StopTimer. Ticks run
    ''' on the UI thread.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTimerEnabled(timer As Object, value As Boolean)
        DirectCast(timer, System.Windows.Forms.Timer).Enabled = value
    End Sub

    ''' <summary>
    ''' The interval is in milliseconds, so 60000 means one tick a minute. A value below 1 raises
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTimerInterval(timer As Object, interval As Integer)
        DirectCast(timer, System.Windows.Forms.Timer).Interval = interval
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub StartTimer(timer As Object)
        DirectCast(timer, System.Windows.Forms.Timer).Start()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub StopTimer(timer As Object)
        DirectCast(timer, System.Windows.Forms.Timer).Stop()
    End Sub

    ''' <summary>
    ''' This setter and the next two write the same property. Turning it on starts change
    ''' notifications for the watcher's Path.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetWatcherEnableRaisingEvents(watcher As Object, value As Boolean)
        DirectCast(watcher, System.IO.FileSystemWatcher).EnableRaisingEvents = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetWatcherEnabled(watcher As Object, value As Boolean)
        DirectCast(watcher, System.IO.FileSystemWatcher).EnableRaisingEvents = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetWatcherRaisingEvents(watcher As Object, value As Boolean)
        DirectCast(watcher, System.IO.FileSystemWatcher).EnableRaisingEvents = value
    End Sub

    ''' <summary>
    ''' When True, changes in folders below the watched Path are reported too.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetWatcherIncludeSubdirectories(watcher As Object, value As Boolean)
        DirectCast(watcher, System.IO.FileSystemWatcher).IncludeSubdirectories = value
    End Sub

    ''' <summary>
    ''' GetItemAt, GetListItem and GetNoteAt all read ArrayList.Item. An index outside 0 to Count
    ''' minus one raises ArgumentOutOfRangeException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetItemAt(list As Object, index As Integer) As Object
        Return DirectCast(list, ArrayList).Item(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetListItem(list As Object, index As Integer) As Object
        Return DirectCast(list, ArrayList).Item(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNoteAt(list As Object, index As Integer) As Object
        Return DirectCast(list, ArrayList).Item(index)
    End Function

    ''' <summary>
    ''' The dimension counts from zero, so 0 gives the length of a one-dimensional array.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetArrayLength(array As Object, dimension As Integer) As Integer
        Return DirectCast(array, Array).GetLength(dimension)
    End Function

    ''' <summary>
    ''' SetValue with a single index works only on a one-dimensional array. A value of the wrong
    ''' element type raises InvalidCastException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetArrayValue(array As Object, value As Object, index As Integer)
        DirectCast(array, Array).SetValue(value, index)
    End Sub

    ''' <summary>
    ''' StrComp returns -1, 0 or 1 and treats Nothing as an empty string. Text comparison ignores
    ''' case, so "abc" against "ABC" gives 0; Binary compares character codes and gives 1, since "a"
    ''' is 97 and "A" is 65.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CompareStrings(first As Object, second As Object, textCompare As Boolean) As Integer
        Return StrComp(DirectCast(first, String), DirectCast(second, String), If(textCompare, CompareMethod.Text, CompareMethod.Binary))
    End Function

    ''' <summary>
    ''' The &amp; operator treats Nothing as an empty string, so ConcatTwo("a", Nothing) gives "a".
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConcatTwo(first As Object, second As Object) As Object
        Return DirectCast(first, String) & DirectCast(second, String)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConcatThree(first As Object, second As Object, third As Object) As Object
        Return DirectCast(first, String) & DirectCast(second, String) & DirectCast(third, String)
    End Function

    ''' <summary>
    ''' Null elements of the array count as empty. A Nothing array raises ArgumentNullException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConcatStringArray(parts As Object) As Object
        Return String.Concat(DirectCast(parts, String()))
    End Function

    ''' <summary>
    ''' Nothing raises NullReferenceException; an empty string gives 0.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetStringLength(text As Object) As Integer
        Return DirectCast(text, String).Length
    End Function

    ''' <summary>
    ''' The index counts from zero. Outside 0 to length minus one, Chars raises
    ''' IndexOutOfRangeException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCharAt(text As Object, index As Integer) As Char
        Return DirectCast(text, String).Chars(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CharToText(value As Char) As Object
        Return CStr(value)
    End Function

    ''' <summary>
    ''' CStr on Nothing gives Nothing. Numbers are formatted with the current culture, and DBNull
    ''' raises InvalidCastException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertToString(value As Object) As Object
        Return CStr(value)
    End Function

    ''' <summary>
    ''' A string is parsed with the current culture. An empty or non-numeric string raises
    ''' InvalidCastException, while Nothing gives 0.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertToSingle(value As Object) As Single
        Return CSng(value)
    End Function

    ''' <summary>
    ''' Formats with the current culture, so 2.5 becomes "2,5" where the comma is the decimal
    ''' separator.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertSingleToString(value As Single) As Object
        Return CStr(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IntegerToString(value As Integer) As Object
        Return CStr(value)
    End Function

    ''' <summary>
    ''' CInt rounds halves to the even neighbor: 2.5 gives 2 and 3.5 gives 4. A value beyond Integer
    ''' range raises OverflowException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ToInteger(value As Object) As Integer
        Return CInt(value)
    End Function

    ''' <summary>
    ''' Math.Round also rounds halves to even, so 2.5 gives 2 and 3.5 gives 4.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function RoundValue(value As Double) As Double
        Return Math.Round(value)
    End Function

    ''' <summary>
    ''' Now is the local date and time.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetVbNow() As Date
        Return Now
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBrownColor() As Color
        Return Color.Brown
    End Function

    ''' <summary>
    ''' A file that cannot be found or opened raises Win32Exception; the started Process is not
    ''' returned.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub StartProcessFromPath(path As Object)
        Process.Start(DirectCast(path, String))
    End Sub

    ''' <summary>
    ''' The two ShowMessageBox overloads differ by parameter types: buttons and icon pick
    ''' MessageBox.Show, while an MsgBoxStyle in second place picks MsgBox.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ShowMessageBox(text As Object, caption As Object, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
        Return MessageBox.Show(DirectCast(text, String), DirectCast(caption, String), buttons, icon)
    End Function

    ''' <summary>
    ''' MsgBox takes its prompt and title as Object and converts them to text itself.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ShowMessageBox(prompt As Object, style As MsgBoxStyle, title As Object) As MsgBoxResult
        Return MsgBox(prompt, style, title)
    End Function

    ''' <summary>
    ''' Like the first ShowMessageBox but with no icon.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ShowMessageDialog(text As Object, caption As Object, buttons As MessageBoxButtons) As DialogResult
        Return MessageBox.Show(DirectCast(text, String), DirectCast(caption, String), buttons)
    End Function
    ' The TasksList remarks column: its name was lost (DecodeText("")), so it is reached by its place
    ' (AddTasksListRow's order).
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTaskRemarksColumn(table As Object) As Object
        ' Columns(8) is the ninth column, counting from zero. A table with fewer than nine columns
        ' raises IndexOutOfRangeException.
        Return DirectCast(table, WeldaLioDbDataSet.TasksListDataTable).Columns(8).ColumnName
    End Function

End Class
