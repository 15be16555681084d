Partial Public Class frmBigPopUp
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set True by HandleMouseDown on each mouse press. It is never reset in these handlers.
    ''' </summary>
    Friend IsLoaded As Boolean
    ''' <summary>
    ''' Must be True, together with an enabled task-types combo, for HandleTick to reload the pop-up
    ''' tables.
    ''' </summary>
    Private IsEnabled As Boolean

    ''' <summary>
    ''' Disables the listed menu items on this form and the matching items on the main form returned
    ''' by InvokeCnltnOppM5. Only Help and Exit stay enabled on each form. The getters take the
    ''' owning form as argument, and the numeric suffix pairing differs between the two halves, so
    ''' copy the exact getter for the right form when adding an item.
    ''' </summary>
    Private Sub RunStartupSequence()
        Try
            SetMenuItemEnabled(GetRealTimeMenuItem2(Me), False)
            SetMenuItemEnabled(GetActivityReportMenuItem2(Me), False)
            SetMenuItemEnabled(GetExpensesReportMenuItem2(Me), False)
            SetMenuItemEnabled(GetProjectsListMenuItem2(Me), False)
            SetMenuItemEnabled(GetNewProjectMenuItem2(Me), False)
            SetMenuItemEnabled(GetPrivateTasksMenuItem2(Me), False)
            SetMenuItemEnabled(GetPublicTasksMenuItem(Me), False)
            SetMenuItemEnabled(GetAutoRemarksMenuItem2(Me), False)
            SetMenuItemEnabled(GetCurrenciesMenuItem(Me), False)
            SetMenuItemEnabled(GetExpensesTypesMenuItem2(Me), False)
            SetMenuItemEnabled(GetClientsMenuItem(Me), False)
            SetMenuItemEnabled(GetEmployeesMenuItem2(Me), False)
            SetMenuItemEnabled(GetApplicationSettingsMenuItem(Me), False)
            SetMenuItemEnabled(GetHelpMenuItem(Me), True)
            SetMenuItemEnabled(GetExitMenuItem2(Me), True)

            ' Applies the same pattern to the main form, one item at a time. An exception partway
            ' through leaves the earlier items changed and the later ones untouched, and shows an
            ' error box with the Hand icon.
            SetMenuItemEnabled(GetRealTimeMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), False)
            SetMenuItemEnabled(GetActivityReportMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), False)
            SetMenuItemEnabled(GetExpensesReportMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), False)
            SetMenuItemEnabled(GetProjectsListMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), False)
            SetMenuItemEnabled(GetNewProjectMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), False)
            SetMenuItemEnabled(GetPrivateTasksMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), False)
            SetMenuItemEnabled(GetPublicTasksMenuItem2(InvokeCnltnOppM5(GetSharedResourceValue())), False)
            SetMenuItemEnabled(GetAutoRemarksMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), False)
            SetMenuItemEnabled(GetCurrenciesMenuItem2(InvokeCnltnOppM5(GetSharedResourceValue())), False)
            SetMenuItemEnabled(GetExpensesTypesMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), False)
            SetMenuItemEnabled(GetClientsMenuItem2(InvokeCnltnOppM5(GetSharedResourceValue())), False)
            SetMenuItemEnabled(GetEmployeesMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), False)
            SetMenuItemEnabled(GetApplicationSettingsMenuItem2(InvokeCnltnOppM5(GetSharedResourceValue())), False)
            SetMenuItemEnabled(GetHelpMenuItem2(InvokeCnltnOppM5(GetSharedResourceValue())), True)
            SetMenuItemEnabled(GetExitMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), True)
        Catch ex As Exception
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADUANgApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Reverses RunStartupSequence by enabling the same items on both forms, with one exception.
    ''' This form's real-time item stays disabled, while the main form's real-time item is enabled.
    ''' As in the startup sequence, a failure midway leaves the menus partly updated.
    ''' </summary>
    Private Sub RunShutdownSequence()
        Try
            ' Disabled, not enabled, unlike every other item set by this sequence.
            SetMenuItemEnabled(GetRealTimeMenuItem2(Me), False)
            SetMenuItemEnabled(GetActivityReportMenuItem2(Me), True)
            SetMenuItemEnabled(GetExpensesReportMenuItem2(Me), True)
            SetMenuItemEnabled(GetProjectsListMenuItem2(Me), True)
            SetMenuItemEnabled(GetNewProjectMenuItem2(Me), True)
            SetMenuItemEnabled(GetPrivateTasksMenuItem2(Me), True)
            SetMenuItemEnabled(GetPublicTasksMenuItem(Me), True)
            SetMenuItemEnabled(GetAutoRemarksMenuItem2(Me), True)
            SetMenuItemEnabled(GetCurrenciesMenuItem(Me), True)
            SetMenuItemEnabled(GetExpensesTypesMenuItem2(Me), True)
            SetMenuItemEnabled(GetClientsMenuItem(Me), True)
            SetMenuItemEnabled(GetEmployeesMenuItem2(Me), True)
            SetMenuItemEnabled(GetApplicationSettingsMenuItem(Me), True)
            SetMenuItemEnabled(GetHelpMenuItem(Me), True)
            SetMenuItemEnabled(GetExitMenuItem2(Me), True)

            SetMenuItemEnabled(GetRealTimeMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), True)
            SetMenuItemEnabled(GetActivityReportMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), True)
            SetMenuItemEnabled(GetExpensesReportMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), True)
            SetMenuItemEnabled(GetProjectsListMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), True)
            SetMenuItemEnabled(GetNewProjectMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), True)
            SetMenuItemEnabled(GetPrivateTasksMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), True)
            SetMenuItemEnabled(GetPublicTasksMenuItem2(InvokeCnltnOppM5(GetSharedResourceValue())), True)
            SetMenuItemEnabled(GetAutoRemarksMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), True)
            SetMenuItemEnabled(GetCurrenciesMenuItem2(InvokeCnltnOppM5(GetSharedResourceValue())), True)
            SetMenuItemEnabled(GetExpensesTypesMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), True)
            SetMenuItemEnabled(GetClientsMenuItem2(InvokeCnltnOppM5(GetSharedResourceValue())), True)
            SetMenuItemEnabled(GetEmployeesMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), True)
            SetMenuItemEnabled(GetApplicationSettingsMenuItem2(InvokeCnltnOppM5(GetSharedResourceValue())), True)
            SetMenuItemEnabled(GetHelpMenuItem2(InvokeCnltnOppM5(GetSharedResourceValue())), True)
            SetMenuItemEnabled(GetExitMenuItem(InvokeCnltnOppM5(GetSharedResourceValue())), True)
        Catch ex As Exception
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADUAOAApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Runs RunPopUpShutdown first, then picks a layout by comparing the main form's ObjectValue3
    ''' with four decoded constants in order. The first match wins. If none matches, only what
    ''' RunPopUpShutdown did remains. The first three branches all disable the start button and the
    ''' task-types combo, which also stops HandleTick from reloading.
    ''' </summary>
    Private Sub ConfigureMenus()
        Try
            RunPopUpShutdown(Me)
            If CompareStrings(CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).ObjectValue3, NativeLoader.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA="), False) = 0 Then
                ' First layout shows every setup menu item, including employees, along with its
                ' separators, the project, away and expenses link labels, and both price check
                ' boxes and text boxes.
                SetToolStripItemVisible(GetProjectsListMenuItem2(Me), True)
                SetToolStripItemVisible(GetSeparator3(Me), True)
                SetToolStripItemVisible(GetNewProjectMenuItem2(Me), True)
                SetToolStripItemVisible(GetSeparator4(Me), True)
                SetToolStripItemVisible(GetPrivateTasksMenuItem2(Me), True)
                SetToolStripItemVisible(GetPublicTasksMenuItem(Me), True)
                SetToolStripItemVisible(GetAutoRemarksMenuItem2(Me), True)
                SetToolStripItemVisible(GetCurrenciesMenuItem(Me), True)
                SetToolStripItemVisible(GetClientsMenuItem(Me), True)
                SetToolStripItemVisible(GetEmployeesMenuItem2(Me), True)
                SetToolStripItemVisible(GetExpensesTypesMenuItem2(Me), True)
                SetToolStripItemVisible(GetSeparator1(Me), True)
                SetToolStripItemVisible(GetApplicationSettingsMenuItem(Me), True)
                SetControlEnabled(GetStartButton(Me), False)
                SetControlEnabled(GetTasksTypesProjectTabComboBox(Me), False)
                SetControlVisible(GetProjectsListRunningLinkLabel(Me), True)
                SetControlVisible(GetTasksListProjectLinkLabel(Me), True)
                SetControlVisible(GetProjectsListAwayLink(Me), True)
                SetControlVisible(GetTasksListAwayLinkLabel(Me), True)
                SetControlVisible(GetProjectsListExpensesLink(Me), True)
                SetControlVisible(GetAddExpenseLinkLabel(Me), True)
                SetControlVisible(GetShowPriceProjectCheckBox(Me), True)
                SetControlVisible(GetPriceProjectTextBox(Me), True)
                SetControlVisible(GetShowPriceAwayCheckBox(Me), True)
                SetControlVisible(GetPriceAwayTextBox(Me), True)
                ' Both price check boxes are cleared first and then set by FlagValue3. When
                ' FlagValue3 is True, they stay unchecked and both price text boxes are hidden
                ' again. When it is False, both are checked and the text boxes stay visible. The
                ' two lines here are therefore always followed by a definite setting.
                SetCheckBoxChecked(GetShowPriceProjectCheckBox(Me), False)
                SetCheckBoxChecked(GetShowPriceAwayCheckBox(Me), False)
                If CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).FlagValue3 Then
                    SetCheckBoxChecked(GetShowPriceProjectCheckBox(Me), False)
                    SetCheckBoxChecked(GetShowPriceAwayCheckBox(Me), False)
                    SetControlVisible(GetPriceProjectTextBox(Me), False)
                    SetControlVisible(GetPriceAwayTextBox(Me), False)
                Else
                    SetCheckBoxChecked(GetShowPriceProjectCheckBox(Me), True)
                    SetCheckBoxChecked(GetShowPriceAwayCheckBox(Me), True)
                End If
            ElseIf CompareStrings(CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).ObjectValue3, NativeLoader.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA"), False) = 0 Then
                ' Second layout matches the first item for item, except that the employees menu
                ' item is hidden.
                SetToolStripItemVisible(GetProjectsListMenuItem2(Me), True)
                SetToolStripItemVisible(GetSeparator3(Me), True)
                SetToolStripItemVisible(GetNewProjectMenuItem2(Me), True)
                SetToolStripItemVisible(GetSeparator4(Me), True)
                SetToolStripItemVisible(GetPrivateTasksMenuItem2(Me), True)
                SetToolStripItemVisible(GetPublicTasksMenuItem(Me), True)
                SetToolStripItemVisible(GetAutoRemarksMenuItem2(Me), True)
                SetToolStripItemVisible(GetCurrenciesMenuItem(Me), True)
                SetToolStripItemVisible(GetClientsMenuItem(Me), True)
                SetToolStripItemVisible(GetEmployeesMenuItem2(Me), False)
                SetToolStripItemVisible(GetExpensesTypesMenuItem2(Me), True)
                SetToolStripItemVisible(GetSeparator1(Me), True)
                SetToolStripItemVisible(GetApplicationSettingsMenuItem(Me), True)
                SetControlEnabled(GetStartButton(Me), False)
                SetControlEnabled(GetTasksTypesProjectTabComboBox(Me), False)
                SetControlVisible(GetProjectsListRunningLinkLabel(Me), True)
                SetControlVisible(GetTasksListProjectLinkLabel(Me), True)
                SetControlVisible(GetProjectsListAwayLink(Me), True)
                SetControlVisible(GetTasksListAwayLinkLabel(Me), True)
                SetControlVisible(GetProjectsListExpensesLink(Me), True)
                SetControlVisible(GetAddExpenseLinkLabel(Me), True)
                SetControlVisible(GetShowPriceProjectCheckBox(Me), True)
                SetControlVisible(GetPriceProjectTextBox(Me), True)
                SetControlVisible(GetShowPriceAwayCheckBox(Me), True)
                SetControlVisible(GetPriceAwayTextBox(Me), True)
                SetCheckBoxChecked(GetShowPriceProjectCheckBox(Me), False)
                SetCheckBoxChecked(GetShowPriceAwayCheckBox(Me), False)
                If CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).FlagValue3 Then
                    SetCheckBoxChecked(GetShowPriceProjectCheckBox(Me), False)
                    SetCheckBoxChecked(GetShowPriceAwayCheckBox(Me), False)
                    SetControlVisible(GetPriceProjectTextBox(Me), False)
                    SetControlVisible(GetPriceAwayTextBox(Me), False)
                Else
                    SetCheckBoxChecked(GetShowPriceProjectCheckBox(Me), True)
                    SetCheckBoxChecked(GetShowPriceAwayCheckBox(Me), True)
                End If
            ElseIf CompareStrings(CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).ObjectValue3, NativeLoader.DecodeText(""), False) = 0 Then
                ' Third layout hides all the setup menu items, separators, link labels and price
                ' controls. It also hides the two currency labels, which the other layouts do not
                ' touch.
                SetToolStripItemVisible(GetProjectsListMenuItem2(Me), False)
                SetToolStripItemVisible(GetNewProjectMenuItem2(Me), False)
                SetToolStripItemVisible(GetSeparator3(Me), False)
                SetToolStripItemVisible(GetSeparator4(Me), False)
                SetToolStripItemVisible(GetPrivateTasksMenuItem2(Me), False)
                SetToolStripItemVisible(GetPublicTasksMenuItem(Me), False)
                SetToolStripItemVisible(GetAutoRemarksMenuItem2(Me), False)
                SetToolStripItemVisible(GetCurrenciesMenuItem(Me), False)
                SetToolStripItemVisible(GetClientsMenuItem(Me), False)
                SetToolStripItemVisible(GetEmployeesMenuItem2(Me), False)
                SetToolStripItemVisible(GetExpensesTypesMenuItem2(Me), False)
                SetToolStripItemVisible(GetSeparator1(Me), False)
                SetToolStripItemVisible(GetApplicationSettingsMenuItem(Me), False)
                SetControlEnabled(GetStartButton(Me), False)
                SetControlEnabled(GetTasksTypesProjectTabComboBox(Me), False)
                SetControlVisible(GetProjectsListRunningLinkLabel(Me), False)
                SetControlVisible(GetTasksListProjectLinkLabel(Me), False)
                SetControlVisible(GetProjectsListAwayLink(Me), False)
                SetControlVisible(GetTasksListAwayLinkLabel(Me), False)
                SetControlVisible(GetProjectsListExpensesLink(Me), False)
                SetControlVisible(GetAddExpenseLinkLabel(Me), False)
                SetControlVisible(GetShowPriceProjectCheckBox(Me), False)
                SetControlVisible(GetPriceProjectTextBox(Me), False)
                SetControlVisible(GetShowPriceAwayCheckBox(Me), False)
                SetControlVisible(GetPriceAwayTextBox(Me), False)
                SetControlVisible(GetCurrencyProjectLabel(Me), False)
                SetControlVisible(GetCurrencyAwayLabel(Me), False)
            ElseIf CompareStrings(CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).ObjectValue3, NativeLoader.DecodeText("LQAtAC0ALQAtAC0ALQBMAG8AZwAgAE8AdQB0AC0ALQAtAC0ALQAtAC0A"), False) = 0 Then
                ' Fourth value changes no visibility here and runs RunPopUpStartup on this form
                ' instead.
                RunPopUpStartup(Me)
            End If
        Catch ex As Exception
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA5ADQAOAApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' On closing, the task end time is saved via GetVbNow only if the task/notify-icon timer is
    ''' running. The about form's version label is then copied into ObjectValue6 and FlagValue7 is
    ''' cleared; CheckTrialExpiry requires FlagValue7 to be False. Settings are written through a
    ''' new IOfunctions, and the opacity timer is started. The close is not cancelled here. An
    ''' exception at any step skips the rest, so a failed end-time save means the settings file is
    ''' not written.
    ''' </summary>
    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        Try
            If IsTimerEnabled(GetTaskAndNotifyIconTimer(Me)) Then
                SavePopUpTaskEndTime(Me, GetVbNow())
            End If
            CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).ObjectValue6 = GetLabelText(GetAboutVersionLabel(GetAboutForm(GetSharedResourceValue())))
            CType(InvokeCnltnOppM5(GetSharedResourceValue()), frmMain).FlagValue7 = False
            Dim ioGnrFuncs As New WeldaLio.IOfunctions
            SaveIoSettingsFile(ioGnrFuncs)
            StartTimer(GetOpacityTimer(Me))
        Catch ex As Exception
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADAAMAApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Any mouse press marks the form through IsLoaded. Errors are reported with the same Hand-icon
    ''' box as the other handlers.
    ''' </summary>
    Private Sub HandleMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            IsLoaded = True
        Catch ex As Exception
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADAAMQApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' On each tick, tables are reloaded only while IsEnabled is True and the task-types combo is
    ''' enabled. After one of the three visibility layouts in ConfigureMenus has disabled that
    ''' combo, ticks do nothing until other code enables it again.
    ''' </summary>
    Private Sub HandleTick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsEnabled And IsControlEnabled(GetTasksTypesProjectTabComboBox(Me)) Then
                ReloadPopUpTables(Me)
            End If
        Catch ex As Exception
            ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOQAwADAAMgApAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
End Class
