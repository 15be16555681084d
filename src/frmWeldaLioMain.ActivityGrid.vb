Option Strict Off
Option Explicit On

Partial Public Class frmWeldaLioMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Set to True, together with MonitoringActive and IsDone, each time the report type combo
	''' changes.
	''' </summary>
	Friend IsReady As Boolean
	''' <summary>
	''' Raised on every report type change. RefreshWeldaLio lowers it only after it has scrolled the
	''' activity grid back to ThresholdIndex, so while it stays True the next refresh tries that
	''' scroll again.
	''' </summary>
	Friend MonitoringActive As Boolean
	''' <summary>
	''' Index of the row that was first on screen in the activity grid before a reload, kept so the
	''' refresh can return the user to the same place; -1 skips the restore.
	''' </summary>
	Private ThresholdIndex As Integer
	''' <summary>
	''' True from the moment a report type change starts a reload until ShowActivityReport reaches
	''' its end; the early currency returns there leave it True.
	''' </summary>
	Private ResetRequested As Boolean
	Friend IsDone As Boolean
	''' <summary>
	''' Raised when a billing report stopped to ask for a currency. The next run that checks it
	''' paints the currency combo orange, starts the orange timer and lowers it again, so the hint
	''' shows once per stop.
	''' </summary>
	Private SuppressAlert As Boolean

	''' <summary>
	''' The copy mode is set on every call because CopyCellsWithHeaders switches the same grid to
	''' the other mode; a clipboard failure is shown in a message box instead of being raised.
	''' </summary>
	Private Sub CopyCellsWithoutHeaders(ByVal a As System.Object, ByVal e As System.EventArgs)
		Try
			SetClipboardCopyMode(GetDataGridViewActivity(Me), DataGridViewClipboardCopyMode.EnableWithoutHeaderText)
			SetClipboardData(GetGridClipboardContent(GetDataGridViewActivity(Me)))
		Catch ex As Exception
			ShowMessageBox(ex.Message, StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Sub

	''' <summary>
	''' The header row is always included, even when only one cell is selected.
	''' </summary>
	Private Sub CopyCellsWithHeaders(ByVal a As System.Object, ByVal e As System.EventArgs)
		Try
			SetClipboardCopyMode(GetDataGridViewActivity(Me), DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText)
			SetClipboardData(GetGridClipboardContent(GetDataGridViewActivity(Me)))
		Catch ex As Exception
			ShowMessageBox(ex.Message, StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Sub

	Private Sub ComboBoxReportTypeActivity_SelectedIndexChanged(ByVal a As System.Object, ByVal e As System.EventArgs)
		IsDirty2 = True
		' Report types whose text starts with the decoded prefix leave the period title blank; any
		' other type joins the lower-cased report type and period texts between decoded
		' separators.
		If TextStartsWith(GetComboText(GetReportTypeActivityComboBox(Me)), StringDecoder.DecodeText("LQAtAC0ALQA=")) Then
			SetLabelText(GetPeriodTitleActivityLabel(Me), "")
		Else
			SetLabelText(GetPeriodTitleActivityLabel(Me), ConcatFourStrings(StringDecoder.DecodeText("IAAtACAAIAA="), ToLowerText(GetComboText(GetReportTypeActivityComboBox(Me))), StringDecoder.DecodeText("LAAgACAA"), ToLowerText(GetComboText(GetPeriodActivityComboBox(Me)))))
		End If
		' MonitoringActive is set here, so at the capture below only the report type decides
		' whether the scroll position is kept.
		MonitoringActive = True
		IsDone = True
		IsReady = True
		StopTimer(GetTimerHideMessages(Me))
		' Restarting a running orange timer gives the highlight a full interval again from this
		' change; a stopped timer stays stopped.
		If IsTimerEnabled(GetTimerHideOrangeInCombos(Me)) Then
			StopTimer(GetTimerHideOrangeInCombos(Me))
			StartTimer(GetTimerHideOrangeInCombos(Me))
		End If
		SetControlVisible(GetPanelOptionsTasksList(Me), False)
		SetControlVisible(GetPanelOptionsEmployeesHoursByDates(Me), False)
		SetControlVisible(GetPanelOptionsProjectsHoursByDates(Me), False)
		SetControlVisible(GetPanelOptionsBillingEmployees(Me), False)
		SetControlVisible(GetPanelOptionsBillingProjects(Me), False)
		' For every type but the one compared here, the first visible row is remembered before the
		' reload. For example, if the user scrolled so row 25 is on top, ThresholdIndex becomes
		' 25.
		If MonitoringActive And Not (GetComboText(GetReportTypeActivityComboBox(Me)) = StringDecoder.DecodeText("VABhAHMAawBzACAAbABpAHMAdAA=")) Then
			ThresholdIndex = GetFirstDisplayedRowIndex(GetDataGridViewActivity(Me))
		End If
		SetControlCursor(Me, GetWaitCursor())
		' The flag and the updating panel mark a reload in progress. The panel is brought to the
		' front so it covers the grids while LoadActivityReport runs, and the hide-update timer
		' started below removes it in OnHideUpdateIconTick.
		ResetRequested = True
		SetControlVisible(GetPanelUpdatingReport(Me), True)
		BringControlToFront(GetPanelUpdatingReport(Me))
		LoadActivityReport(Me)
		FocusControl(GetDataGridViewActivity(Me))
		StartTimer(GetTimerHideUpdateIcon(Me))
	End Sub

	'Reset Interface
	Friend Sub RefreshWeldaLio()
		' Rebinds the activity grid to BoundDataSource, then sets its totals and restores its
		' scroll position; nothing happens once Aborted is set.
		Try
			If Not Aborted Then
				If GetComboText(GetReportTypeActivityComboBox(Me)) = StringDecoder.DecodeText("VABhAHMAawBzACAAbABpAHMAdAA=") Then
					SetControlVisible(GetPanelHideActivity(Me), False)
					SetControlVisible(GetPanelTasksList(Me), True)
					SetControlVisible(GetPanelEmployeesMonthlyActivity(Me), False)
					SetControlVisible(GetPanelProjectsMonthlyActivity(Me), False)
					SetControlVisible(GetPanelProjectsMonthlyBilling(Me), False)
					SetControlVisible(GetPanelEmployeesMonthlyBilling(Me), False)
					SetControlVisible(GetPanelOptionsTasksList(Me), True)
					SetControlVisible(GetPanelOptionsEmployeesHoursByDates(Me), False)
					SetControlVisible(GetPanelOptionsProjectsHoursByDates(Me), False)
					SetControlVisible(GetPanelOptionsBillingEmployees(Me), False)
					SetControlVisible(GetPanelOptionsBillingProjects(Me), False)
				End If
				' IsDirty2 is lowered before binding, which marks the shown data as current; the
				' period and filter handlers raise it before each reload.
				IsDirty2 = False
				SetGridDataSource(GetDataGridViewActivity(Me), Me.BoundDataSource)
				RefreshControlView(GetDataGridViewActivity(Me))
				' Focus moves to the grid only when both the task combo and the remark box are
				' disabled, so an edit in progress keeps the cursor.
				If Not IsControlEnabled(GetTaskActivityComboBox(Me)) And Not IsControlEnabled(GetRemarkActivityTextBox(Me)) Then
					FocusControl(GetDataGridViewActivity(Me))
				End If
				If GetGridRowCount(GetDataGridViewActivity(Me)) > 0 Then
					' An orange currency hint is still owed from a stopped billing report. It is
					' shown only when rows exist and this report type is selected.
					If SuppressAlert And GetComboText(GetReportTypeActivityComboBox(Me)) = StringDecoder.DecodeText("VABhAHMAawBzACAAbABpAHMAdAA=") Then
						SetComboBoxBackColor(GetCurrencyActivityComboBox(Me), GetOrangeColor())
						StartTimer(GetTimerHideOrangeInCombos(Me))
						SuppressAlert = False
					End If
					CalculateActivityTotals(Me)
					SetControlVisible(GetDataGridViewActivity(Me), True)
					RefreshControlView(GetDataGridViewActivity(Me))
				Else
					' With no rows, each total gets a fixed decoded text and the sum box becomes
					' read-only, instead of keeping the previous report's numbers.
					SetTextBoxText(GetNumberOfTasksTextBox(Me), StringDecoder.DecodeText("MAA="))
					SetTextBoxText(GetTasksTimeSumTextBox(Me), StringDecoder.DecodeText("MAA="))
					SetLabelText(GetReducedTimeLabel(Me), StringDecoder.DecodeText("MAA="))
					SetTextBoxText(GetSumActivityTextBox(Me), StringDecoder.DecodeText("MAA="))
					SetTextBoxBaseReadOnly(GetSumActivityTextBox(Me), True)
					SetLabelText(GetCurrencyActivityLabel(Me), "")
					' With no rows, the total panel is visible only when the pop-up form's
					' UserRole differs from a decoded text.
					If CType(GetBigPopUpForm(GetMyForms()), frmBigPopUp).UserRole <> StringDecoder.DecodeText("") Then
						SetControlVisible(GetPanelTotalActivity(Me), True)
					Else
						SetControlVisible(GetPanelTotalActivity(Me), False)
					End If
					SetControlVisible(GetLabelNoTotalActivity(Me), False)
				End If
				' Scroll restore: ThresholdIndex 12 with 40 rows puts row 12 on top and lowers
				' MonitoringActive, and -1 skips the restore. If the grid rejects the index, the
				' empty Catch lets the refresh go on and MonitoringActive stays True for the next
				' try.
				If MonitoringActive And Not ThresholdIndex = -1 And ThresholdIndex <= GetGridRowCount(GetDataGridViewActivity(Me)) Then
					Try
						SetFirstDisplayedRowIndex(GetDataGridViewActivity(Me), ThresholdIndex)
						RefreshControlView(GetDataGridViewActivity(Me))
						MonitoringActive = False
					Catch ex As Exception
					End Try
				End If
			End If
		Catch ex As Exception
			' Any other failure ends the refresh with a fixed decoded message instead of an
			' exception.
			ShowMessageBox(StringDecoder.DecodeText("UgBlAHAAbwByAHQAIABFAHIAcgBvAHIAIAAoADIAOAAzADIAOQAyADMAMQApAC4A"), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Sub

End Class
