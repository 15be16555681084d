Imports dbAutoTrack.DataReports

Partial Public Class Monthly31DaysReport
    Inherits dbAutoTrack.DataReports.Design.dbATReport

#Region "Events Engine"

    ''' <summary>
    ''' Filling the report header, the additional information and the business details.
    ''' </summary>
    Private Sub GenerateMonthlyReport(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Holds caption/value pairs for the filter summary. Even slots take a caption and the next
        ' odd slot takes its value. Pairs are packed from slot 0 with no gaps, so the first filter
        ' that is set always lands in the first label pair.
        Dim additionalInfo() As String ' the selected filters of the report
        ' Next free slot in additionalInfo; each filter that is written advances it by two.
        Dim infoIndex As Integer
        ' Holds the business caption/value pairs. Slots 0 to 3 are written on every run, and later
        ' pairs are packed after them only when their field is enabled and non-empty.
        Dim businessInfo() As String ' the business details
        ' Next free slot in businessInfo, advanced by two for each pair written.
        Dim businessIndex As Integer
        ' Receives the result of IsReportDirty at the end and is passed unchanged to
        ' SetReportFlag.
        Dim reportFlag As Boolean
        ' Becomes True when at least one business label ends up visible. It decides the final
        ' visibility of the frame shape and the logo underline.
        Dim hasBusinessInfo As Boolean
        Dim billingType As String
        Dim textA, textB, textC As String

        ' report title and period
        If GetControlVisible(GetPanelActivity(GetActivityValue(GetSharedActivity()))) Then
            ' The title and period come from whichever input panel is visible, with the activity
            ' panel checked first. If neither panel is visible, the title, period and printed-date
            ' labels keep whatever text they held before.
            SetLabelText(GetReportTitleLabel(Me), GetComboBoxText(GetComboBoxReportTypeActivity(GetActivityValue(GetSharedActivity()))))
            ' When the period combo text compares to the decoded value with result 0, the period
            ' label gets a decoded value instead of a date range.
            If CompareText(GetComboBoxText(GetComboBoxPeriodActivity(GetActivityValue(GetSharedActivity()))), StringDecoder.DecodeText(""), False) = 0 Then
                SetLabelText(GetReportHeaderLabel1b(Me), StringDecoder.DecodeText(""))
            Else
                ' Builds the period line from six pieces in order: the from date, a separator, the
                ' to date, a second separator, the period name in lower case, and a closing piece.
                ' The .Date calls drop the time of day from both pickers before formatting.
                SetLabelText(GetReportHeaderLabel1b(Me), ConcatStrings(New String() {CStr(ConvertDateToText(GetDateTimePickerValue(GetDateTimePickerActivityTasksFrom(GetActivityValue(GetSharedActivity()))).Date)), StringDecoder.DecodeText("IAAgAHQAbwAgACAA"), CStr(ConvertDateToText(GetDateTimePickerValue(GetDateTimePickerActivityTasksTo(GetActivityValue(GetSharedActivity()))).Date)), StringDecoder.DecodeText("IAAgACAAKAA="), CStr(ToLowerText(GetComboBoxText(GetComboBoxPeriodActivity(GetActivityValue(GetSharedActivity()))))), StringDecoder.DecodeText("KQA=")}))
            End If
            ' FlagValue10 on the frmMain instance controls the printed-date line. When it is set,
            ' today's date (time dropped) is written and its caption shown. When it is clear, the
            ' caption is hidden and label2b keeps its previous text.
            If CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue10 Then
                SetLabelText(GetReportHeaderLabel2b(Me), ConvertDateToText(GetCurrentTime().Date))
                SetControlVisible(GetReportHeaderLabel2(Me), True)
            Else
                SetControlVisible(GetReportHeaderLabel2(Me), False)
            End If
        ElseIf GetControlVisible(GetPanelExpenses(GetActivityValue(GetSharedActivity()))) Then
            ' Same steps as the activity branch, but reading the expenses report type, period
            ' combo and date pickers.
            SetLabelText(GetReportTitleLabel(Me), GetComboBoxText(GetComboBoxReportTypeExpenses(GetActivityValue(GetSharedActivity()))))
            If CompareText(GetComboBoxText(GetComboBoxPeriodExpenses(GetActivityValue(GetSharedActivity()))), StringDecoder.DecodeText(""), False) = 0 Then
                SetLabelText(GetReportHeaderLabel1b(Me), StringDecoder.DecodeText(""))
            Else
                SetLabelText(GetReportHeaderLabel1b(Me), ConcatStrings(New String() {CStr(ConvertDateToText(GetDateTimePickerValue(GetDateTimePickerExpensesFrom(GetActivityValue(GetSharedActivity()))).Date)), StringDecoder.DecodeText("IAAgAHQAbwAgACAA"), CStr(ConvertDateToText(GetDateTimePickerValue(GetDateTimePickerExpensesTo(GetActivityValue(GetSharedActivity()))).Date)), StringDecoder.DecodeText("IAAgACAAKAA="), CStr(ToLowerText(GetComboBoxText(GetComboBoxPeriodExpenses(GetActivityValue(GetSharedActivity()))))), StringDecoder.DecodeText("KQA=")}))
            End If
            If CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue10 Then
                SetLabelText(GetReportHeaderLabel2b(Me), ConvertDateToText(GetCurrentTime().Date))
                SetControlVisible(GetReportHeaderLabel2(Me), True)
            Else
                SetControlVisible(GetReportHeaderLabel2(Me), False)
            End If
        End If

        ' the logo
        Try
            ' The logo file path is ObjectValue16. Both the large and the small logo are loaded
            ' from it only when the path is non-empty and FlagValue20 is set. VB's And does not
            ' short-circuit, so both conditions are always evaluated.
            If Not (CompareText(CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).ObjectValue16, "", False) = 0) And CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue20 Then
                SetPictureImage(GetPictureLogo(Me), LoadImageFromFile(CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).ObjectValue16))
                SetPictureImage(GetPictureSmallLogo(Me), LoadImageFromFile(CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).ObjectValue16))
            End If
        Catch ex As Exception
            ' Any exception from loading either image is reported in a message box and generation
            ' continues. Any image not yet set keeps its earlier content.
            ShowMessageBox(StringDecoder.DecodeText(""), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("TABvAGcAbwAgAEYAaQBsAGUAIABFAHIAcgBvAHIA"))
        End Try

        ' Not binds tighter than And, so this condition holds only when all nine flags are clear;
        ' if any one is set, the frame and underline are shown for now. This early visibility is
        ' what the height chain below reads, and it is replaced further down by the
        ' hasBusinessInfo result.
        If Not CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue20 And Not CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue13 And Not CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue15 And Not CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue21 And Not CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue14 And Not CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue18 And Not CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue19 And Not CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue16 And Not CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue17 Then
            SetControlVisible(GetBusinessDataFrameShape(Me), False)
            SetControlVisible(GetLogoUnderLine(Me), False)
        Else
            SetControlVisible(GetBusinessDataFrameShape(Me), True)
            SetControlVisible(GetLogoUnderLine(Me), True)
        End If

        ' the height of the report header
        SetSectionHeight(GetReportHeader(Me), 1.125F)
        ' Starting from 1.125, exactly one height is chosen from the first visible control in the
        ' chain, checked from the tallest case down. A visible business frame gives the tallest
        ' header, 3.25, whatever the filter labels show. The checks use the visibility the labels
        ' have at this point, before their text is refilled below.
        If IsDataControlVisible(GetBusinessDataFrameShape(Me)) Then
            SetSectionHeight(GetReportHeader(Me), 3.25F)
        ElseIf IsDataControlVisible(GetAdditionalInfoLabel9(Me)) Then
            SetSectionHeight(GetReportHeader(Me), 3.25F)
        ElseIf IsDataControlVisible(GetAdditionalInfoLabel8(Me)) Then
            SetSectionHeight(GetReportHeader(Me), 2.812F)
        ElseIf IsDataControlVisible(GetAdditionalInfoLabel7(Me)) Then
            SetSectionHeight(GetReportHeader(Me), 2.625F)
        ElseIf IsDataControlVisible(GetAdditionalInfoLabel6(Me)) Then
            ' Reached when the frame and labels 9, 8 and 7 are hidden but label 6 is visible,
            ' which gives 2.438. The heights grow by about 0.1875 per filter label, from 1.5 at
            ' label 1 up to 2.625 at label 7, then 2.812 and 3.25 for labels 8 and 9.
            SetSectionHeight(GetReportHeader(Me), 2.438F)
        ElseIf IsDataControlVisible(GetAdditionalInfoLabel5(Me)) Then
            SetSectionHeight(GetReportHeader(Me), 2.25F)
        ElseIf IsDataControlVisible(GetAdditionalInfoLabel4(Me)) Then
            SetSectionHeight(GetReportHeader(Me), 2.062F)
        ElseIf IsDataControlVisible(GetAdditionalInfoLabel3(Me)) Then
            SetSectionHeight(GetReportHeader(Me), 1.875F)
        ElseIf IsDataControlVisible(GetAdditionalInfoLabel2(Me)) Then
            SetSectionHeight(GetReportHeader(Me), 1.688F)
        ElseIf IsDataControlVisible(GetAdditionalInfoLabel1(Me)) Then
            SetSectionHeight(GetReportHeader(Me), 1.5F)
        Else
            SetSectionHeight(GetReportHeader(Me), 1.125F)
        End If

        ' the column headers
        If ContainsText(GetLabelText(GetReportTitleLabel(Me)), StringDecoder.DecodeText("cAByAG8AagBlAGMAdAA=")) Or ContainsText(GetLabelText(GetReportTitleLabel(Me)), StringDecoder.DecodeText("UAByAG8AagBlAGMAdAA=")) Then
            ' The column headings depend on substrings of the report title set above, and each
            ' test checks two decoded spellings. If no test matches, both headings keep their
            ' earlier text. The same decoded text goes into GetHeaderEmployee and
            ' GetEmployeeHeader, so the two labels always agree.
            SetLabelText(GetHeaderEmployee(Me), StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAC8AIABNAG8AbgB0AGgA"))
            SetLabelText(GetEmployeeHeader(Me), StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAC8AIABNAG8AbgB0AGgA"))
        ElseIf ContainsText(GetLabelText(GetReportTitleLabel(Me)), StringDecoder.DecodeText("")) Or ContainsText(GetLabelText(GetReportTitleLabel(Me)), StringDecoder.DecodeText("")) Then
            SetLabelText(GetHeaderEmployee(Me), StringDecoder.DecodeText("RQBtAHAAbABvAHkAZQBlACAALwAgAE0AbwBuAHQAaAA="))
            SetLabelText(GetEmployeeHeader(Me), StringDecoder.DecodeText("RQBtAHAAbABvAHkAZQBlACAALwAgAE0AbwBuAHQAaAA="))
        End If
        ' Both outcomes write decoded values into the two day-heading labels.
        If ContainsText(GetLabelText(GetReportTitleLabel(Me)), StringDecoder.DecodeText("ZQB4AHAAZQBuAHMAZQA=")) Or ContainsText(GetLabelText(GetReportTitleLabel(Me)), StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQA=")) Then
            SetLabelText(GetHeaderDays(Me), StringDecoder.DecodeText(""))
            SetLabelText(GetDaysHeader(Me), StringDecoder.DecodeText(""))
        Else
            SetLabelText(GetHeaderDays(Me), StringDecoder.DecodeText(""))
            SetLabelText(GetDaysHeader(Me), StringDecoder.DecodeText(""))
        End If

        textA = ""
        textB = ""
        textC = ""
        ' Empties _reportData before the header is rebuilt, so entries from an earlier run are not
        ' carried over.
        ClearArrayList(_reportData)
        ' Twenty slots (0 to 19). Each branch below writes at most seven pairs, which is fourteen
        ' slots, and only slots 0 to 13 are displayed.
        additionalInfo = New String(19) {}
        infoIndex = 0

        ' the additional information
        If GetControlVisible(GetPanelActivity(GetActivityValue(GetSharedActivity()))) Then
            ' Filters are read from the same panel that produced the title. Each non-empty control
            ' adds one caption/value pair in a fixed order, and empty ones are skipped. For
            ' example, with only a project and a remark set, the project pair takes slots 0-1 and
            ' the remark pair slots 2-3, so they appear in label pairs 1 and 2.
            infoIndex = 0
            If CompareText(GetComboBoxText(GetComboBoxClientNameActivity(GetActivityValue(GetSharedActivity()))), "", False) <> 0 Then
                SetArrayValue(additionalInfo, StringDecoder.DecodeText(""), infoIndex)
                infoIndex = infoIndex + 1
                SetArrayValue(additionalInfo, GetComboBoxText(GetComboBoxClientNameActivity(GetActivityValue(GetSharedActivity()))), infoIndex)
                infoIndex = infoIndex + 1
            End If
            If CompareText(GetComboBoxText(GetComboBoxProjectsActivity(GetActivityValue(GetSharedActivity()))), "", False) <> 0 Then
                SetArrayValue(additionalInfo, StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAG4AYQBtAGUAOgAgAA=="), infoIndex)
                infoIndex = infoIndex + 1
                billingType = ""
                ' The billing type label text is joined after the project name with a decoded
                ' separator, so both appear in one value slot.
                billingType = CStr(GetLabelTextValue(GetLabelBillingType(GetActivityValue(GetSharedActivity()))))
                SetArrayValue(additionalInfo, ConcatThreeStrings(GetComboBoxText(GetComboBoxProjectsActivity(GetActivityValue(GetSharedActivity()))), StringDecoder.DecodeText("IAAgACAAIAA="), billingType), infoIndex)
                infoIndex = infoIndex + 1
            End If
            If CompareText(GetComboBoxText(GetComboBoxBillingTypeActivity(GetActivityValue(GetSharedActivity()))), "", False) <> 0 Then
                SetArrayValue(additionalInfo, StringDecoder.DecodeText(""), infoIndex)
                infoIndex = infoIndex + 1
                SetArrayValue(additionalInfo, GetComboBoxText(GetComboBoxBillingTypeActivity(GetActivityValue(GetSharedActivity()))), infoIndex)
                infoIndex = infoIndex + 1
            End If
            ' At most one currency pair is written. It uses the currency combo if non-empty,
            ' otherwise the employees total billing label when that panel is visible, otherwise
            ' the projects total billing label when that panel is visible. If both billing panels
            ' are visible, the employees one is used.
            If CompareText(GetComboBoxText(GetComboBoxCurrencyActivity(GetActivityValue(GetSharedActivity()))), "", False) <> 0 Then
                SetArrayValue(additionalInfo, StringDecoder.DecodeText("QwB1AHIAcgBlAG4AYwB5ADoAIAA="), infoIndex)
                infoIndex = infoIndex + 1
                SetArrayValue(additionalInfo, GetComboBoxText(GetComboBoxCurrencyActivity(GetActivityValue(GetSharedActivity()))), infoIndex)
                infoIndex = infoIndex + 1
            ElseIf CompareText(GetComboBoxText(GetComboBoxCurrencyActivity(GetActivityValue(GetSharedActivity()))), "", False) = 0 And GetControlVisible(GetPanelEmployeesMonthlyBilling(GetActivityValue(GetSharedActivity()))) Then
                SetArrayValue(additionalInfo, StringDecoder.DecodeText("QwB1AHIAcgBlAG4AYwB5ADoAIAA="), infoIndex)
                infoIndex = infoIndex + 1
                SetArrayValue(additionalInfo, GetLabelTextValue(GetLabelEmployeesTotalBilling(GetActivityValue(GetSharedActivity()))), infoIndex)
                infoIndex = infoIndex + 1
            ElseIf CompareText(GetComboBoxText(GetComboBoxCurrencyActivity(GetActivityValue(GetSharedActivity()))), "", False) = 0 And GetControlVisible(GetPanelProjectsMonthlyBilling(GetActivityValue(GetSharedActivity()))) Then
                SetArrayValue(additionalInfo, StringDecoder.DecodeText("QwB1AHIAcgBlAG4AYwB5ADoAIAA="), infoIndex)
                infoIndex = infoIndex + 1
                SetArrayValue(additionalInfo, GetLabelTextValue(GetLabelProjectsTotalBilling(GetActivityValue(GetSharedActivity()))), infoIndex)
                infoIndex = infoIndex + 1
            End If
            If CompareText(GetComboBoxText(GetComboBoxTaskActivity(GetActivityValue(GetSharedActivity()))), "", False) <> 0 Then
                SetArrayValue(additionalInfo, StringDecoder.DecodeText("VABhAHMAawAgAGQAZQBzAGMAcgBpAHAAdABpAG8AbgA6ACAA"), infoIndex)
                infoIndex = infoIndex + 1
                SetArrayValue(additionalInfo, GetComboBoxText(GetComboBoxTaskActivity(GetActivityValue(GetSharedActivity()))), infoIndex)
                infoIndex = infoIndex + 1
            End If
            If CompareText(GetComboBoxText(GetComboBoxEmployeeActivity(GetActivityValue(GetSharedActivity()))), "", False) <> 0 Then
                SetArrayValue(additionalInfo, StringDecoder.DecodeText("VABhAHMAawBzACAAbQBhAGQAZQAgAGIAeQA6ACAA"), infoIndex)
                infoIndex = infoIndex + 1
                SetArrayValue(additionalInfo, GetComboBoxText(GetComboBoxEmployeeActivity(GetActivityValue(GetSharedActivity()))), infoIndex)
                infoIndex = infoIndex + 1
            End If
            If CompareText(GetTextBoxText(GetTextBoxRemarkActivity(GetActivityValue(GetSharedActivity()))), "", False) <> 0 Then
                SetArrayValue(additionalInfo, StringDecoder.DecodeText("UgBlAG0AYQByAGsAIABjAG8AbgB0AGEAaQBuAHMAOgAgAA=="), infoIndex)
                infoIndex = infoIndex + 1
                ' The remark is wrapped in the same decoded piece on both sides.
                SetArrayValue(additionalInfo, ConcatThreeStrings(StringDecoder.DecodeText("JwA="), GetTextBoxText(GetTextBoxRemarkActivity(GetActivityValue(GetSharedActivity()))), StringDecoder.DecodeText("JwA=")), infoIndex)
                infoIndex = infoIndex + 1
            End If
        ElseIf GetControlVisible(GetPanelExpenses(GetActivityValue(GetSharedActivity()))) Then
            ' The expenses filters are client, project, expense type, currency, employee, supplier
            ' and remark, again packed pairwise in that order. Unlike the activity branch, there
            ' is no currency fallback when the combo is empty.
            infoIndex = 0
            If CompareText(GetComboBoxText(GetCBoxClientsListExpenses(GetActivityValue(GetSharedActivity()))), "", False) <> 0 Then
                SetArrayValue(additionalInfo, StringDecoder.DecodeText(""), infoIndex)
                infoIndex = infoIndex + 1
                SetArrayValue(additionalInfo, GetComboBoxText(GetCBoxClientsListExpenses(GetActivityValue(GetSharedActivity()))), infoIndex)
                infoIndex = infoIndex + 1
            End If
            If CompareText(GetComboBoxText(GetCBoxProjectsExpenses(GetActivityValue(GetSharedActivity()))), "", False) <> 0 Then
                SetArrayValue(additionalInfo, StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAG4AYQBtAGUAOgAgAA=="), infoIndex)
                infoIndex = infoIndex + 1
                SetArrayValue(additionalInfo, GetComboBoxText(GetCBoxProjectsExpenses(GetActivityValue(GetSharedActivity()))), infoIndex)
                infoIndex = infoIndex + 1
            End If
            If CompareText(GetComboBoxText(GetComboBoxExpensesTypes(GetActivityValue(GetSharedActivity()))), "", False) <> 0 Then
                SetArrayValue(additionalInfo, StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAZABlAHMAYwByAGkAcAB0AGkAbwBuADoAIAA="), infoIndex)
                infoIndex = infoIndex + 1
                SetArrayValue(additionalInfo, GetComboBoxText(GetComboBoxExpensesTypes(GetActivityValue(GetSharedActivity()))), infoIndex)
                infoIndex = infoIndex + 1
            End If
            If CompareText(GetComboBoxText(GetComboBoxCurrencyExpenses(GetActivityValue(GetSharedActivity()))), "", False) <> 0 Then
                SetArrayValue(additionalInfo, StringDecoder.DecodeText("QwB1AHIAcgBlAG4AYwB5ADoAIAA="), infoIndex)
                infoIndex = infoIndex + 1
                SetArrayValue(additionalInfo, GetComboBoxText(GetComboBoxCurrencyExpenses(GetActivityValue(GetSharedActivity()))), infoIndex)
                infoIndex = infoIndex + 1
            End If
            If CompareText(GetComboBoxText(GetCBoxEmployeeExpenses(GetActivityValue(GetSharedActivity()))), "", False) <> 0 Then
                SetArrayValue(additionalInfo, StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAbQBhAGQAZQAgAGIAeQA6ACAA"), infoIndex)
                infoIndex = infoIndex + 1
                SetArrayValue(additionalInfo, GetComboBoxText(GetCBoxEmployeeExpenses(GetActivityValue(GetSharedActivity()))), infoIndex)
                infoIndex = infoIndex + 1
            End If
            If CompareText(GetTextBoxText(GetTextBoxSupplierExpenses(GetActivityValue(GetSharedActivity()))), "", False) <> 0 Then
                SetArrayValue(additionalInfo, StringDecoder.DecodeText("UwB1AHAAcABsAGkAZQByADoAIAA="), infoIndex)
                infoIndex = infoIndex + 1
                SetArrayValue(additionalInfo, GetTextBoxText(GetTextBoxSupplierExpenses(GetActivityValue(GetSharedActivity()))), infoIndex)
                infoIndex = infoIndex + 1
            End If
            If CompareText(GetTextBoxText(GetTextBoxRemarkExpenses(GetActivityValue(GetSharedActivity()))), "", False) <> 0 Then
                SetArrayValue(additionalInfo, StringDecoder.DecodeText("UgBlAG0AYQByAGsAIABjAG8AbgB0AGEAaQBuAHMAOgAgAA=="), infoIndex)
                infoIndex = infoIndex + 1
                SetArrayValue(additionalInfo, ConcatThreeStrings(StringDecoder.DecodeText("JwA="), GetTextBoxText(GetTextBoxRemarkExpenses(GetActivityValue(GetSharedActivity()))), StringDecoder.DecodeText("JwA=")), infoIndex)
                infoIndex = infoIndex + 1
            End If
        End If

        ' Copies slots 0 to 13 into seven caption/value label pairs. Slots not written above still
        ' hold the array default, so the trailing labels get whatever ConvertToText makes of it.
        SetLabelText(GetAdditionalInfoLabel1(Me), ConvertToText(GetArrayValue(additionalInfo, 0)))
        SetLabelText(GetAdditionalInfoLabel1b(Me), ConvertToText(GetArrayValue(additionalInfo, 1)))
        SetLabelText(GetAdditionalInfoLabel2(Me), ConvertToText(GetArrayValue(additionalInfo, 2)))
        SetLabelText(GetAdditionalInfoLabel2b(Me), ConvertToText(GetArrayValue(additionalInfo, 3)))
        SetLabelText(GetAdditionalInfoLabel3(Me), ConvertToText(GetArrayValue(additionalInfo, 4)))
        SetLabelText(GetAdditionalInfoLabel3b(Me), ConvertToText(GetArrayValue(additionalInfo, 5)))
        SetLabelText(GetAdditionalInfoLabel4(Me), ConvertToText(GetArrayValue(additionalInfo, 6)))
        SetLabelText(GetAdditionalInfoLabel4b(Me), ConvertToText(GetArrayValue(additionalInfo, 7)))
        SetLabelText(GetAdditionalInfoLabel5(Me), ConvertToText(GetArrayValue(additionalInfo, 8)))
        SetLabelText(GetAdditionalInfoLabel5b(Me), ConvertToText(GetArrayValue(additionalInfo, 9)))
        SetLabelText(GetAdditionalInfoLabel6(Me), ConvertToText(GetArrayValue(additionalInfo, 10)))
        SetLabelText(GetAdditionalInfoLabel6b(Me), ConvertToText(GetArrayValue(additionalInfo, 11)))
        SetLabelText(GetAdditionalInfoLabel7(Me), ConvertToText(GetArrayValue(additionalInfo, 12)))
        SetLabelText(GetAdditionalInfoLabel7b(Me), ConvertToText(GetArrayValue(additionalInfo, 13)))
        ' The section title is shown when any of the value labels checked here holds text, and
        ' hidden otherwise.
        If Not (CompareText(GetLabelText(GetAdditionalInfoLabel1b(Me)), "", False) = 0) Or Not (CompareText(GetLabelText(GetAdditionalInfoLabel2b(Me)), "", False) = 0) Or Not (CompareText(GetLabelText(GetAdditionalInfoLabel3b(Me)), "", False) = 0) Or Not (CompareText(GetLabelText(GetAdditionalInfoLabel4b(Me)), "", False) = 0) Or Not (CompareText(GetLabelText(GetAdditionalInfoLabel5b(Me)), "", False) = 0) Or Not (CompareText(GetLabelText(GetAdditionalInfoLabel7b(Me)), "", False) = 0) Then
            SetControlVisible(GetAdditionalInfoTitle(Me), True)
        Else
            SetControlVisible(GetAdditionalInfoTitle(Me), False)
        End If

        ' the business details
        businessIndex = 0
        ' Seventeen slots (0 to 16). Two fixed pairs plus up to six optional pairs need sixteen
        ' slots, and slot 0 is never displayed.
        businessInfo = New String(16) {}
        ' The name pair always takes slots 0 and 1. When ObjectValue11 is empty or FlagValue13 is
        ' clear, both slots are written blank, so the address pair still starts at slot 2.
        If Not (CompareText(CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).ObjectValue11, "", False) = 0) And CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue13 Then
            SetArrayValue(businessInfo, "", businessIndex)
            businessIndex = businessIndex + 1
            SetArrayValue(businessInfo, CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).ObjectValue11, businessIndex)
            businessIndex = businessIndex + 1
        Else
            SetArrayValue(businessInfo, "", businessIndex)
            businessIndex = businessIndex + 1
            SetArrayValue(businessInfo, "", businessIndex)
            businessIndex = businessIndex + 1
        End If
        ' The address pair always takes slots 2 and 3 with a decoded caption. Its value is
        ' ObjectValue12 only when that is non-empty and FlagValue15 is set; otherwise it is blank.
        If Not (CompareText(CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).ObjectValue12, "", False) = 0) And CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue15 Then
            SetArrayValue(businessInfo, StringDecoder.DecodeText("QQBkAGQAcgBlAHMAcwA6AA=="), businessIndex)
            businessIndex = businessIndex + 1
            SetArrayValue(businessInfo, CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).ObjectValue12, businessIndex)
            businessIndex = businessIndex + 1
        Else
            SetArrayValue(businessInfo, StringDecoder.DecodeText("QQBkAGQAcgBlAHMAcwA6AA=="), businessIndex)
            businessIndex = businessIndex + 1
            SetArrayValue(businessInfo, "", businessIndex)
            businessIndex = businessIndex + 1
        End If
        ' From here, each optional field adds a pair only when its text is non-empty and its flag
        ' is set. The fields are ObjectValue18, 8, 15, 17, 13 and 14, gated by FlagValue21, 14,
        ' 18, 19, 16 and 17 in that order. Enabled fields are packed from slot 4 without gaps. For
        ' example, if only the ObjectValue8 and ObjectValue13 pairs are enabled, they take slots
        ' 4-5 and 6-7 and show as business label pairs 1 and 2.
        If Not (CompareText(CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).ObjectValue18, "", False) = 0) And CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue21 Then
            SetArrayValue(businessInfo, StringDecoder.DecodeText(""), businessIndex)
            businessIndex = businessIndex + 1
            SetArrayValue(businessInfo, CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).ObjectValue18, businessIndex)
            businessIndex = businessIndex + 1
        End If
        If Not (CompareText(CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).ObjectValue8, "", False) = 0) And CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue14 Then
            SetArrayValue(businessInfo, StringDecoder.DecodeText(""), businessIndex)
            businessIndex = businessIndex + 1
            SetArrayValue(businessInfo, CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).ObjectValue8, businessIndex)
            businessIndex = businessIndex + 1
        End If
        If Not (CompareText(CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).ObjectValue15, "", False) = 0) And CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue18 Then
            SetArrayValue(businessInfo, StringDecoder.DecodeText(""), businessIndex)
            businessIndex = businessIndex + 1
            SetArrayValue(businessInfo, CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).ObjectValue15, businessIndex)
            businessIndex = businessIndex + 1
        End If
        If Not (CompareText(CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).ObjectValue17, "", False) = 0) And CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue19 Then
            SetArrayValue(businessInfo, StringDecoder.DecodeText(""), businessIndex)
            businessIndex = businessIndex + 1
            SetArrayValue(businessInfo, CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).ObjectValue17, businessIndex)
            businessIndex = businessIndex + 1
        End If
        If Not (CompareText(CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).ObjectValue13, "", False) = 0) And CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue16 Then
            SetArrayValue(businessInfo, StringDecoder.DecodeText(""), businessIndex)
            businessIndex = businessIndex + 1
            SetArrayValue(businessInfo, CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).ObjectValue13, businessIndex)
            businessIndex = businessIndex + 1
        End If
        If Not (CompareText(CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).ObjectValue14, "", False) = 0) And CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue17 Then
            SetArrayValue(businessInfo, StringDecoder.DecodeText(""), businessIndex)
            businessIndex = businessIndex + 1
            SetArrayValue(businessInfo, CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).ObjectValue14, businessIndex)
            businessIndex = businessIndex + 1
        End If

        ' Slot 1 feeds the name label, and slots 2 to 15 feed the address pair and the six
        ' numbered pairs. Slots 0 and 16 are not shown.
        SetLabelText(GetBusinessNameLabel(Me), ConvertToText(GetArrayValue(businessInfo, 1)))
        SetLabelText(GetBusinessAddressLabel0(Me), ConvertToText(GetArrayValue(businessInfo, 2)))
        SetLabelText(GetBusinessAddressLabel0b(Me), ConvertToText(GetArrayValue(businessInfo, 3)))
        SetLabelText(GetBusinessLabel1(Me), ConvertToText(GetArrayValue(businessInfo, 4)))
        SetLabelText(GetBusinessLabel1b(Me), ConvertToText(GetArrayValue(businessInfo, 5)))
        SetLabelText(GetBusinessLabel2(Me), ConvertToText(GetArrayValue(businessInfo, 6)))
        SetLabelText(GetBusinessLabel2b(Me), ConvertToText(GetArrayValue(businessInfo, 7)))
        SetLabelText(GetBusinessLabel3(Me), ConvertToText(GetArrayValue(businessInfo, 8)))
        SetLabelText(GetBusinessLabel3b(Me), ConvertToText(GetArrayValue(businessInfo, 9)))
        SetLabelText(GetBusinessLabel4(Me), ConvertToText(GetArrayValue(businessInfo, 10)))
        SetLabelText(GetBusinessLabel4b(Me), ConvertToText(GetArrayValue(businessInfo, 11)))
        SetLabelText(GetBusinessLabel5(Me), ConvertToText(GetArrayValue(businessInfo, 12)))
        SetLabelText(GetBusinessLabel5b(Me), ConvertToText(GetArrayValue(businessInfo, 13)))
        SetLabelText(GetBusinessLabel6(Me), ConvertToText(GetArrayValue(businessInfo, 14)))
        SetLabelText(GetBusinessLabel6b(Me), ConvertToText(GetArrayValue(businessInfo, 15)))

        ' showing only the filled business details
        hasBusinessInfo = False
        ' Visibility is recomputed from the text just written, so only pairs that received a value
        ' are shown. The name check and the address check below also require their flags again.
        If Not (CompareText(GetLabelText(GetBusinessNameLabel(Me)), "", False) = 0) And CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue13 Then
            hasBusinessInfo = True
            SetControlVisible(GetBusinessNameLabel(Me), True)
        Else
            SetControlVisible(GetBusinessNameLabel(Me), False)
        End If
        ' The address caption is shown or hidden together with its value, based on the value label
        ' alone.
        If Not (CompareText(GetLabelText(GetBusinessAddressLabel0b(Me)), "", False) = 0) And CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue15 Then
            hasBusinessInfo = True
            SetControlVisible(GetBusinessAddressLabel0b(Me), True)
            SetControlVisible(GetBusinessAddressLabel0(Me), True)
        Else
            SetControlVisible(GetBusinessAddressLabel0b(Me), False)
            SetControlVisible(GetBusinessAddressLabel0(Me), False)
        End If
        ' The numbered pairs check only their value text, because their flags were already applied
        ' when businessInfo was packed.
        If CompareText(GetLabelText(GetBusinessLabel1b(Me)), "", False) = 0 Then
            SetControlVisible(GetBusinessLabel1b(Me), False)
            SetControlVisible(GetBusinessLabel1(Me), False)
        Else
            hasBusinessInfo = True
            SetControlVisible(GetBusinessLabel1b(Me), True)
            SetControlVisible(GetBusinessLabel1(Me), True)
        End If
        If CompareText(GetLabelText(GetBusinessLabel2b(Me)), "", False) = 0 Then
            SetControlVisible(GetBusinessLabel2b(Me), False)
            SetControlVisible(GetBusinessLabel2(Me), False)
        Else
            hasBusinessInfo = True
            SetControlVisible(GetBusinessLabel2b(Me), True)
            SetControlVisible(GetBusinessLabel2(Me), True)
        End If
        If CompareText(GetLabelText(GetBusinessLabel3b(Me)), "", False) = 0 Then
            SetControlVisible(GetBusinessLabel3b(Me), False)
            SetControlVisible(GetBusinessLabel3(Me), False)
        Else
            hasBusinessInfo = True
            SetControlVisible(GetBusinessLabel3b(Me), True)
            SetControlVisible(GetBusinessLabel3(Me), True)
        End If
        If CompareText(GetLabelText(GetBusinessLabel4b(Me)), "", False) = 0 Then
            SetControlVisible(GetBusinessLabel4b(Me), False)
            SetControlVisible(GetBusinessLabel4(Me), False)
        Else
            hasBusinessInfo = True
            SetControlVisible(GetBusinessLabel4b(Me), True)
            SetControlVisible(GetBusinessLabel4(Me), True)
        End If
        If CompareText(GetLabelText(GetBusinessLabel5b(Me)), "", False) = 0 Then
            SetControlVisible(GetBusinessLabel5b(Me), False)
            SetControlVisible(GetBusinessLabel5(Me), False)
        Else
            hasBusinessInfo = True
            SetControlVisible(GetBusinessLabel5b(Me), True)
            SetControlVisible(GetBusinessLabel5(Me), True)
        End If
        If CompareText(GetLabelText(GetBusinessLabel6b(Me)), "", False) = 0 Then
            SetControlVisible(GetBusinessLabel6b(Me), False)
            SetControlVisible(GetBusinessLabel6(Me), False)
        Else
            hasBusinessInfo = True
            SetControlVisible(GetBusinessLabel6b(Me), True)
            SetControlVisible(GetBusinessLabel6(Me), True)
        End If
        ' This replaces the frame and underline visibility chosen earlier from the flags alone.
        ' The header height, however, was already set from that earlier visibility.
        If hasBusinessInfo Then
            SetControlVisible(GetBusinessDataFrameShape(Me), True)
            SetControlVisible(GetLogoUnderLine(Me), True)
        Else
            SetControlVisible(GetBusinessDataFrameShape(Me), False)
            SetControlVisible(GetLogoUnderLine(Me), False)
        End If

        ' the report type and the dates
        If GetControlVisible(GetPanelActivity(GetActivityValue(GetSharedActivity()))) Then
            ' The report type label repeats the combo text used for the title. If neither panel is
            ' visible, it is left unchanged.
            SetLabelText(GetReportTypeLabel(Me), GetComboBoxText(GetComboBoxReportTypeActivity(GetActivityValue(GetSharedActivity()))))
        ElseIf GetControlVisible(GetPanelExpenses(GetActivityValue(GetSharedActivity()))) Then
            SetLabelText(GetReportTypeLabel(Me), GetComboBoxText(GetComboBoxReportTypeExpenses(GetActivityValue(GetSharedActivity()))))
        End If
        ' Unlike the earlier blocks, this picks the expenses controls when that panel is visible
        ' and the activity controls otherwise, so the dates label is always written from one of
        ' the two sets.
        Dim expensesShown As Boolean = GetControlVisible(GetPanelExpenses(GetActivityValue(GetSharedActivity())))
        If CompareText(GetComboBoxText(If(expensesShown, GetComboBoxPeriodExpenses(GetActivityValue(GetSharedActivity())), GetComboBoxPeriodActivity(GetActivityValue(GetSharedActivity())))), StringDecoder.DecodeText(""), False) = 0 Then
            SetLabelText(GetDatesLabel(Me), StringDecoder.DecodeText(""))
        Else
            ' Writes the from date, a decoded separator and the to date, with times of day
            ' dropped. The period name is not added here.
            SetLabelText(GetDatesLabel(Me), ConcatThreeStrings(ConvertDateToText(GetDateTimePickerValue(If(expensesShown, GetDateTimePickerExpensesFrom(GetActivityValue(GetSharedActivity())), GetDateTimePickerActivityTasksFrom(GetActivityValue(GetSharedActivity())))).Date), StringDecoder.DecodeText("IAB0AG8AIAA="), ConvertDateToText(GetDateTimePickerValue(If(expensesShown, GetDateTimePickerExpensesTo(GetActivityValue(GetSharedActivity())), GetDateTimePickerActivityTasksTo(GetActivityValue(GetSharedActivity())))).Date)))
        End If

        ' the printing details
        If CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue10 And Not CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue12 Then
            ' Three cases come from FlagValue10, which adds today's date, and FlagValue12, which
            ' adds an employee name: date only, name only, or the name followed by the date
            ' between two decoded pieces. When both flags are clear, the label keeps its earlier
            ' text and visibility.
            SetLabelText(GetContactPersonLabel(Me), ConcatTwoStrings(StringDecoder.DecodeText("UAByAGkAbgB0AGUAZAA6ACAA"), ConvertDateToText(GetCurrentTime().Date)))
            SetControlVisible(GetContactPersonLabel(Me), True)
        ElseIf Not CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue10 And CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue12 Then
            ' The name comes from the employee name label on the form returned by GetProjectsForm,
            ' not from the activity or expenses panels.
            SetLabelText(GetContactPersonLabel(Me), ConcatTwoStrings(StringDecoder.DecodeText("UAByAGkAbgB0AGUAZAAgAEIAeQA6ACAA"), GetLabelTextValue(GetLabelEmployeeNameProjects(GetProjectsForm(GetSharedActivity())))))
            SetControlVisible(GetContactPersonLabel(Me), True)
        ElseIf CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue10 And CType(GetActivityCnltnValue(GetSharedActivity()), frmMain).FlagValue12 Then
            SetLabelText(GetContactPersonLabel(Me), ConcatStrings(New String() {StringDecoder.DecodeText("UAByAGkAbgB0AGUAZAAgAEIAeQA6ACAA"), CStr(GetLabelTextValue(GetLabelEmployeeNameProjects(GetProjectsForm(GetSharedActivity())))), StringDecoder.DecodeText("IAAgACgA"), CStr(ConvertDateToText(GetCurrentTime().Date)), StringDecoder.DecodeText("KQA=")}))
            SetControlVisible(GetContactPersonLabel(Me), True)
        End If

        ' These four calls run only after every header label, visibility and height above has been
        ' set. The value from IsReportDirty is handed unchanged to SetReportFlag, and RunBuildStep
        ' runs before RunCloseStep.
        reportFlag = IsReportDirty(Me)
        SetReportFlag(Me, reportFlag)
        RunBuildStep(Me)
        RunCloseStep(Me)
    End Sub

#End Region

End Class
