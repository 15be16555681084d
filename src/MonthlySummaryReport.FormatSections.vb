#Region "Imports"
Imports dbAutoTrack.DataReports
Imports dbAutoTrack.DataReports.Design
Imports dbAutoTrack.DataReports.Export
Imports dbAutoTrack.DataReports.Viewer
#End Region

Partial Public Class MonthlySummaryReport
    Inherits dbATReport

#Region "Report Layout"

    ''' <summary>
    ''' Fills the report header from the main form and the report options host. It takes the title
    ''' and period from whichever of the activity or expenses panels is visible, then sets the logo
    ''' pictures, additional-info caption/value pairs, business details, report type, date range and
    ''' a printed line. Most values are looked up again each time through GetSharedHost and
    ''' GetInnerItem, or through the frmMain instance returned by ComputeSummary, so nothing is
    ''' cached between sections. Filters and business fields are packed into string arrays as
    ''' caption/value pairs and then copied onto fixed label slots. It ends by passing the
    ''' loaded-data state to auto refresh, resetting state and running an update.
    ''' </summary>
    Private Sub FormatReportSections(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim additionalInfo() As String
        Dim additionalIndex As Integer
        Dim businessInfo() As String
        Dim businessIndex As Integer
        Dim dataLoaded, businessVisible As Boolean
        Dim billingType, employeesBilling, expensesTotal As String
        Dim emptyText1, emptyText2, emptyText3 As String

        'Report title and period
        If IsControlVisible(GetPanelActivity(GetInnerItem(GetSharedHost()))) Then
            ' The activity panel is checked before the expenses panel, so if both were visible the
            ' activity settings would win. If neither is visible, the title and period labels keep
            ' their earlier text.
            SetLabelText(GetReportTitleLabel(Me), GetComboBoxText(GetComboBoxReportTypeActivity(GetInnerItem(GetSharedHost()))))
            If GetComboBoxText(GetComboBoxPeriodActivity(GetInnerItem(GetSharedHost()))) = StringDecoder.DecodeText("") Then
                SetLabelText(GetReportHeaderLabel1b(Me), StringDecoder.DecodeText(""))
            Else
                ' The period line joins the from-date, an encoded separator, the to-date and the
                ' lower-cased period name between encoded brackets. Only the date part of each
                ' picker value is used, so times of day never appear.
                SetLabelText(GetReportHeaderLabel1b(Me), ToDateString(GetDateTimePickerValue(GetDateTimePickerActivityTasksFrom(GetInnerItem(GetSharedHost()))).Date) & StringDecoder.DecodeText("IAAgAHQAbwAgACAA") & ToDateString(GetDateTimePickerValue(GetDateTimePickerActivityTasksTo(GetInnerItem(GetSharedHost()))).Date) & StringDecoder.DecodeText("IAAgACAAKAA=") & ToLowerText(GetComboBoxText(GetComboBoxPeriodActivity(GetInnerItem(GetSharedHost())))) & StringDecoder.DecodeText("KQA="))
            End If
            ' FlagValue10 on the main form decides whether today's date is shown in the header.
            ' The same flag also drives the printed line near the end of this method.
            If CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue10 Then
                SetLabelText(GetReportHeaderLabel2b(Me), ToDateString(GetNow().Date))
                SetControlVisible(GetReportHeaderLabel2(Me), True)
            Else
                SetControlVisible(GetReportHeaderLabel2(Me), False)
            End If
        ElseIf IsControlVisible(GetPanelExpenses(GetInnerItem(GetSharedHost()))) Then
            SetLabelText(GetReportTitleLabel(Me), GetComboBoxText(GetComboBoxReportTypeExpenses(GetInnerItem(GetSharedHost()))))
            If GetComboBoxText(GetComboBoxPeriodExpenses(GetInnerItem(GetSharedHost()))) = StringDecoder.DecodeText("") Then
                SetLabelText(GetReportHeaderLabel1b(Me), StringDecoder.DecodeText(""))
            Else
                SetLabelText(GetReportHeaderLabel1b(Me), ToDateString(GetDateTimePickerValue(GetDateTimePickerExpensesFrom(GetInnerItem(GetSharedHost()))).Date) & StringDecoder.DecodeText("IAAgAHQAbwAgACAA") & ToDateString(GetDateTimePickerValue(GetDateTimePickerExpensesTo(GetInnerItem(GetSharedHost()))).Date) & StringDecoder.DecodeText("IAAgACAAKAA=") & ToLowerText(GetComboBoxText(GetComboBoxPeriodExpenses(GetInnerItem(GetSharedHost())))) & StringDecoder.DecodeText("KQA="))
            End If
            If CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue10 Then
                SetLabelText(GetReportHeaderLabel2b(Me), ToDateString(GetNow().Date))
                SetControlVisible(GetReportHeaderLabel2(Me), True)
            Else
                SetControlVisible(GetReportHeaderLabel2(Me), False)
            End If
            ' These Days texts are set again, unconditionally, by the column-title block further
            ' down, so that later block decides the final text.
            SetLabelText(GetPlaceholderDays(Me), StringDecoder.DecodeText(""))
            SetLabelText(GetDays(Me), StringDecoder.DecodeText(""))
        End If

        'Logo
        Try
            ' And evaluates both operands, so ObjectValue16 and FlagValue20 are always both read.
            ' The same file is loaded twice, once for each picture control.
            If CType(ComputeSummary(GetSharedHost()), frmMain).ObjectValue16 <> "" And CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue20 Then
                SetPictureImage(GetLogoPicture(Me), LoadImageFromFile(CType(ComputeSummary(GetSharedHost()), frmMain).ObjectValue16))
                SetPictureImage(GetSmallLogo(Me), LoadImageFromFile(CType(ComputeSummary(GetSharedHost()), frmMain).ObjectValue16))
            End If
        Catch ex As Exception
            ' A failed load shows a message box and the method then carries on. If the large logo
            ' loads but the small one fails, the large one keeps its new image.
            MsgBox(StringDecoder.DecodeText(""), MsgBoxStyle.Exclamation, StringDecoder.DecodeText("TABvAGcAbwAgAEYAaQBsAGUAIABFAHIAcgBvAHIA"))
        End Try

        ' The frame and underline are hidden only when all nine flags are False; any single flag
        ' shows them. The header height below reads this visibility, not the one the business
        ' block sets later.
        If Not CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue20 And Not CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue13 And Not CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue15 And Not CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue21 And Not CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue14 And Not CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue18 And Not CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue19 And Not CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue16 And Not CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue17 Then
            SetControlVisible(GetBusinessDataFrameShape(Me), False)
            SetControlVisible(GetLogoUnderLine(Me), False)
        Else
            SetControlVisible(GetBusinessDataFrameShape(Me), True)
            SetControlVisible(GetLogoUnderLine(Me), True)
        End If

        'Header height
        SetSectionHeight(GetReportHeader(Me), 1.125F)
        ' The checks run from the frame down to label 1, so the first visible control decides the
        ' height. The frame counts the same as label 9. For example, with the frame hidden and
        ' labels 1 to 3 visible, the height becomes 1.875.
        If IsDbATControlVisible(GetBusinessDataFrameShape(Me)) Then
            SetSectionHeight(GetReportHeader(Me), 3.25F)
        ElseIf IsDbATControlVisible(GetAdditionalInfoLabel9(Me)) Then
            SetSectionHeight(GetReportHeader(Me), 3.25F)
        ElseIf IsDbATControlVisible(GetAdditionalInfoLabel8(Me)) Then
            SetSectionHeight(GetReportHeader(Me), 2.812F)
        ElseIf IsDbATControlVisible(GetAdditionalInfoLabel7(Me)) Then
            SetSectionHeight(GetReportHeader(Me), 2.625F)
        ElseIf IsDbATControlVisible(GetAdditionalInfoLabel6(Me)) Then
            SetSectionHeight(GetReportHeader(Me), 2.438F)
        ElseIf IsDbATControlVisible(GetAdditionalInfoLabel5(Me)) Then
            SetSectionHeight(GetReportHeader(Me), 2.25F)
        ElseIf IsDbATControlVisible(GetAdditionalInfoLabel4(Me)) Then
            SetSectionHeight(GetReportHeader(Me), 2.062F)
        ElseIf IsDbATControlVisible(GetAdditionalInfoLabel3(Me)) Then
            SetSectionHeight(GetReportHeader(Me), 1.875F)
        ElseIf IsDbATControlVisible(GetAdditionalInfoLabel2(Me)) Then
            SetSectionHeight(GetReportHeader(Me), 1.688F)
        ElseIf IsDbATControlVisible(GetAdditionalInfoLabel1(Me)) Then
            SetSectionHeight(GetReportHeader(Me), 1.5F)
        Else
            SetSectionHeight(GetReportHeader(Me), 1.125F)
        End If

        'Column titles
        If ContainsText(GetDbATLabelText(GetReportTitleLabel(Me)), StringDecoder.DecodeText("cAByAG8AagBlAGMAdAA=")) Or ContainsText(GetDbATLabelText(GetReportTitleLabel(Me)), StringDecoder.DecodeText("UAByAG8AagBlAGMAdAA=")) Then
            ' This reads the title label set at the top of the method, so it must run after the
            ' title is set. The placeholder and the column title always get the same text.
            SetLabelText(GetPlaceholderEmployee(Me), StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAC8AIABNAG8AbgB0AGgA"))
            SetLabelText(GetColumnTitleLabel(Me), StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAC8AIABNAG8AbgB0AGgA"))
        ElseIf ContainsText(GetDbATLabelText(GetReportTitleLabel(Me)), StringDecoder.DecodeText("")) Or ContainsText(GetDbATLabelText(GetReportTitleLabel(Me)), StringDecoder.DecodeText("")) Then
            SetLabelText(GetPlaceholderEmployee(Me), StringDecoder.DecodeText("RQBtAHAAbABvAHkAZQBlACAALwAgAE0AbwBuAHQAaAA="))
            SetLabelText(GetColumnTitleLabel(Me), StringDecoder.DecodeText("RQBtAHAAbABvAHkAZQBlACAALwAgAE0AbwBuAHQAaAA="))
        End If

        ' Both branches write the same kind of values to the Days placeholder and field. They
        ' replace the texts set in the expenses branch above.
        If ContainsText(GetDbATLabelText(GetReportTitleLabel(Me)), StringDecoder.DecodeText("ZQB4AHAAZQBuAHMAZQA=")) Or ContainsText(GetDbATLabelText(GetReportTitleLabel(Me)), StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQA=")) Then
            SetLabelText(GetPlaceholderDays(Me), StringDecoder.DecodeText(""))
            SetLabelText(GetDays(Me), StringDecoder.DecodeText(""))
        Else
            SetLabelText(GetPlaceholderDays(Me), StringDecoder.DecodeText(""))
            SetLabelText(GetDays(Me), StringDecoder.DecodeText(""))
        End If

        emptyText2 = ""
        emptyText3 = ""
        emptyText1 = ""
        ' _reportSettings is a class field. It is emptied on every format pass, so nothing carries
        ' over from an earlier run.
        ClearArrayList(_reportSettings)

        'Additional info
        additionalInfo = New String(19) {}
        ' additionalInfo has 20 slots, indexes 0 to 19. Each panel adds at most seven
        ' caption/value pairs, which is 14 slots, so the index never reaches 14 and the array
        ' cannot overflow.
        additionalIndex = 0
        If IsControlVisible(GetPanelActivity(GetInnerItem(GetSharedHost()))) Then
            additionalIndex = 0
            ' Each filter that is set writes a caption and then its value, moving the index on by
            ' two. Captions therefore stay at even indexes and values at odd ones. For example,
            ' with no client but a project chosen, the project caption lands in slot 0 and its
            ' value in slot 1.
            If GetComboBoxText(GetComboBoxClientNameActivity(GetInnerItem(GetSharedHost()))) <> "" Then
                additionalInfo(additionalIndex) = StringDecoder.DecodeText("")
                additionalIndex += 1
                additionalInfo(additionalIndex) = GetComboBoxText(GetComboBoxClientNameActivity(GetInnerItem(GetSharedHost())))
                additionalIndex += 1
            End If
            If GetComboBoxText(GetComboBoxProjectsActivity(GetInnerItem(GetSharedHost()))) <> "" Then
                additionalInfo(additionalIndex) = StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAG4AYQBtAGUAOgAgAA==")
                additionalIndex += 1
                billingType = ""
                billingType = CStr(GetLabelText(GetLblBillingType(GetInnerItem(GetSharedHost()))))
                ' The project value joins the combo text, an encoded spacer and the billing type
                ' label text from the host.
                additionalInfo(additionalIndex) = GetComboBoxText(GetComboBoxProjectsActivity(GetInnerItem(GetSharedHost()))) & StringDecoder.DecodeText("IAAgACAAIAA=") & billingType
                additionalIndex += 1
            End If
            If GetComboBoxText(GetComboBoxBillingTypeActivity(GetInnerItem(GetSharedHost()))) <> "" Then
                additionalInfo(additionalIndex) = StringDecoder.DecodeText("")
                additionalIndex += 1
                additionalInfo(additionalIndex) = GetComboBoxText(GetComboBoxBillingTypeActivity(GetInnerItem(GetSharedHost())))
                additionalIndex += 1
            End If
            ' When no currency is chosen, a currency pair is added only if the employees billing
            ' panel is visible, and its value is that panel's total billing label. Otherwise the
            ' pair uses the chosen currency.
            If GetComboBoxText(GetComboBoxCurrencyActivity(GetInnerItem(GetSharedHost()))) = "" Then
                If IsControlVisible(GetPanelEmployeesMonthlyBilling(GetInnerItem(GetSharedHost()))) Then
                    employeesBilling = ""
                    employeesBilling = CStr(GetLabelText(GetLabelEmployeesTotalBilling(GetInnerItem(GetSharedHost()))))
                    additionalInfo(additionalIndex) = StringDecoder.DecodeText("QwB1AHIAcgBlAG4AYwB5ADoAIAA=")
                    additionalIndex += 1
                    additionalInfo(additionalIndex) = employeesBilling
                    additionalIndex += 1
                End If
            Else
                additionalInfo(additionalIndex) = StringDecoder.DecodeText("QwB1AHIAcgBlAG4AYwB5ADoAIAA=")
                additionalIndex += 1
                additionalInfo(additionalIndex) = GetComboBoxText(GetComboBoxCurrencyActivity(GetInnerItem(GetSharedHost())))
                additionalIndex += 1
            End If
            If GetComboBoxText(GetComboBoxTaskActivity(GetInnerItem(GetSharedHost()))) <> "" Then
                additionalInfo(additionalIndex) = StringDecoder.DecodeText("VABhAHMAawAgAGQAZQBzAGMAcgBpAHAAdABpAG8AbgA6ACAA")
                additionalIndex += 1
                additionalInfo(additionalIndex) = GetComboBoxText(GetComboBoxTaskActivity(GetInnerItem(GetSharedHost())))
                additionalIndex += 1
            End If
            If GetComboBoxText(GetComboBoxEmployeeActivity(GetInnerItem(GetSharedHost()))) <> "" Then
                additionalInfo(additionalIndex) = StringDecoder.DecodeText("VABhAHMAawBzACAAbQBhAGQAZQAgAGIAeQA6ACAA")
                additionalIndex += 1
                additionalInfo(additionalIndex) = GetComboBoxText(GetComboBoxEmployeeActivity(GetInnerItem(GetSharedHost())))
                additionalIndex += 1
            End If
            If GetTextBoxText(GetTextBoxRemarkActivity(GetInnerItem(GetSharedHost()))) <> "" Then
                additionalInfo(additionalIndex) = StringDecoder.DecodeText("UgBlAG0AYQByAGsAIABjAG8AbgB0AGEAaQBuAHMAOgAgAA==")
                additionalIndex += 1
                ' The remark is wrapped in the same encoded delimiter on both sides.
                additionalInfo(additionalIndex) = StringDecoder.DecodeText("JwA=") & GetTextBoxText(GetTextBoxRemarkActivity(GetInnerItem(GetSharedHost()))) & StringDecoder.DecodeText("JwA=")
                additionalIndex += 1
            End If
        ElseIf IsControlVisible(GetPanelExpenses(GetInnerItem(GetSharedHost()))) Then
            additionalIndex = 0
            If GetComboBoxText(GetCBoxClientsListExpenses(GetInnerItem(GetSharedHost()))) <> "" Then
                additionalInfo(additionalIndex) = StringDecoder.DecodeText("")
                additionalIndex += 1
                additionalInfo(additionalIndex) = GetComboBoxText(GetCBoxClientsListExpenses(GetInnerItem(GetSharedHost())))
                additionalIndex += 1
            End If
            If GetComboBoxText(GetCBoxProjectsExpenses(GetInnerItem(GetSharedHost()))) <> "" Then
                additionalInfo(additionalIndex) = StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAG4AYQBtAGUAOgAgAA==")
                additionalIndex += 1
                additionalInfo(additionalIndex) = GetComboBoxText(GetCBoxProjectsExpenses(GetInnerItem(GetSharedHost())))
                additionalIndex += 1
            End If
            If GetComboBoxText(GetComboBoxExpensesTypes(GetInnerItem(GetSharedHost()))) <> "" Then
                additionalInfo(additionalIndex) = StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAZABlAHMAYwByAGkAcAB0AGkAbwBuADoAIAA=")
                additionalIndex += 1
                additionalInfo(additionalIndex) = GetComboBoxText(GetComboBoxExpensesTypes(GetInnerItem(GetSharedHost())))
                additionalIndex += 1
            End If
            ' In the expenses branch a currency pair is always added. When no currency is chosen,
            ' it falls back to the employees expenses total label, whatever panel state.
            If GetComboBoxText(GetComboBoxCurrencyExpenses(GetInnerItem(GetSharedHost()))) = "" Then
                expensesTotal = ""
                expensesTotal = CStr(GetLabelText(GetLabelCurrencyTotalExpensesEmployees(GetInnerItem(GetSharedHost()))))
                additionalInfo(additionalIndex) = StringDecoder.DecodeText("QwB1AHIAcgBlAG4AYwB5ADoAIAA=")
                additionalIndex += 1
                additionalInfo(additionalIndex) = expensesTotal
                additionalIndex += 1
            Else
                additionalInfo(additionalIndex) = StringDecoder.DecodeText("QwB1AHIAcgBlAG4AYwB5ADoAIAA=")
                additionalIndex += 1
                additionalInfo(additionalIndex) = GetComboBoxText(GetComboBoxCurrencyExpenses(GetInnerItem(GetSharedHost())))
                additionalIndex += 1
            End If
            If GetComboBoxText(GetCBoxEmployeeExpenses(GetInnerItem(GetSharedHost()))) <> "" Then
                additionalInfo(additionalIndex) = StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzACAAbQBhAGQAZQAgAGIAeQA6ACAA")
                additionalIndex += 1
                additionalInfo(additionalIndex) = GetComboBoxText(GetCBoxEmployeeExpenses(GetInnerItem(GetSharedHost())))
                additionalIndex += 1
            End If
            If GetTextBoxText(GetTextBoxSupplierExpenses(GetInnerItem(GetSharedHost()))) <> "" Then
                additionalInfo(additionalIndex) = StringDecoder.DecodeText("UwB1AHAAcABsAGkAZQByADoAIAA=")
                additionalIndex += 1
                additionalInfo(additionalIndex) = GetTextBoxText(GetTextBoxSupplierExpenses(GetInnerItem(GetSharedHost())))
                additionalIndex += 1
            End If
            If GetTextBoxText(GetTextBoxRemarkExpenses(GetInnerItem(GetSharedHost()))) <> "" Then
                additionalInfo(additionalIndex) = StringDecoder.DecodeText("UgBlAG0AYQByAGsAIABjAG8AbgB0AGEAaQBuAHMAOgAgAA==")
                additionalIndex += 1
                additionalInfo(additionalIndex) = StringDecoder.DecodeText("JwA=") & GetTextBoxText(GetTextBoxRemarkExpenses(GetInnerItem(GetSharedHost()))) & StringDecoder.DecodeText("JwA=")
                additionalIndex += 1
            End If
        End If

        ' Slots 0 to 13 are copied in pairs to labels 1/1b through 7/7b. Slots 14 to 19 are never
        ' shown, and slots left unfilled go through ToStringValue.
        SetLabelText(GetAdditionalInfoLabel1(Me), ToStringValue(additionalInfo(0)))
        SetLabelText(GetAdditionalInfoLabel1b(Me), ToStringValue(additionalInfo(1)))
        SetLabelText(GetAdditionalInfoLabel2(Me), ToStringValue(additionalInfo(2)))
        SetLabelText(GetAdditionalInfoLabel2b(Me), ToStringValue(additionalInfo(3)))
        SetLabelText(GetAdditionalInfoLabel3(Me), ToStringValue(additionalInfo(4)))
        SetLabelText(GetAdditionalInfoLabel3b(Me), ToStringValue(additionalInfo(5)))
        SetLabelText(GetAdditionalInfoLabel4(Me), ToStringValue(additionalInfo(6)))
        SetLabelText(GetAdditionalInfoLabel4b(Me), ToStringValue(additionalInfo(7)))
        SetLabelText(GetAdditionalInfoLabel5(Me), ToStringValue(additionalInfo(8)))
        SetLabelText(GetAdditionalInfoLabel5b(Me), ToStringValue(additionalInfo(9)))
        SetLabelText(GetAdditionalInfoLabel6(Me), ToStringValue(additionalInfo(10)))
        SetLabelText(GetAdditionalInfoLabel6b(Me), ToStringValue(additionalInfo(11)))
        SetLabelText(GetAdditionalInfoLabel7(Me), ToStringValue(additionalInfo(12)))
        SetLabelText(GetAdditionalInfoLabel7b(Me), ToStringValue(additionalInfo(13)))

        ' The additional-info title is shown when any of the listed value labels has text.
        If GetDbATLabelText(GetAdditionalInfoLabel1b(Me)) <> "" Or GetDbATLabelText(GetAdditionalInfoLabel2b(Me)) <> "" Or GetDbATLabelText(GetAdditionalInfoLabel3b(Me)) <> "" Or GetDbATLabelText(GetAdditionalInfoLabel4b(Me)) <> "" Or GetDbATLabelText(GetAdditionalInfoLabel5b(Me)) <> "" Or GetDbATLabelText(GetAdditionalInfoLabel7b(Me)) <> "" Then
            SetControlVisible(GetAdditionalInfoTitleLabel(Me), True)
        Else
            SetControlVisible(GetAdditionalInfoTitleLabel(Me), False)
        End If

        'Business info
        businessIndex = 0
        ' businessInfo has 17 slots. The name and address pairs always take slots 0 to 3, and up
        ' to six optional pairs follow, reaching at most slot 15.
        businessInfo = New String(16) {}
        If CType(ComputeSummary(GetSharedHost()), frmMain).ObjectValue11 <> "" And CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue13 Then
            ' Slot 0 is always an empty string and is never shown; the business name goes to slot
            ' 1.
            businessInfo(businessIndex) = ""
            businessIndex += 1
            businessInfo(businessIndex) = CType(ComputeSummary(GetSharedHost()), frmMain).ObjectValue11
            businessIndex += 1
        Else
            businessInfo(businessIndex) = ""
            businessIndex += 1
            businessInfo(businessIndex) = ""
            businessIndex += 1
        End If
        If CType(ComputeSummary(GetSharedHost()), frmMain).ObjectValue12 <> "" And CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue15 Then
            ' The address caption is written even when the address is hidden, so the optional
            ' pairs always start at slot 4.
            businessInfo(businessIndex) = StringDecoder.DecodeText("QQBkAGQAcgBlAHMAcwA6AA==")
            businessIndex += 1
            businessInfo(businessIndex) = CType(ComputeSummary(GetSharedHost()), frmMain).ObjectValue12
            businessIndex += 1
        Else
            businessInfo(businessIndex) = StringDecoder.DecodeText("QQBkAGQAcgBlAHMAcwA6AA==")
            businessIndex += 1
            businessInfo(businessIndex) = ""
            businessIndex += 1
        End If
        ' The optional pairs are packed with no gaps, so label positions depend on which fields
        ' are present. For example, if only the FlagValue14 and FlagValue19 fields are set, they
        ' land in slots 4/5 and 6/7 and show on business labels 1 and 2.
        If CType(ComputeSummary(GetSharedHost()), frmMain).ObjectValue18 <> "" And CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue21 Then
            businessInfo(businessIndex) = StringDecoder.DecodeText("")
            businessIndex += 1
            businessInfo(businessIndex) = CType(ComputeSummary(GetSharedHost()), frmMain).ObjectValue18
            businessIndex += 1
        End If
        If CType(ComputeSummary(GetSharedHost()), frmMain).ObjectValue8 <> "" And CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue14 Then
            businessInfo(businessIndex) = StringDecoder.DecodeText("")
            businessIndex += 1
            businessInfo(businessIndex) = CType(ComputeSummary(GetSharedHost()), frmMain).ObjectValue8
            businessIndex += 1
        End If
        If CType(ComputeSummary(GetSharedHost()), frmMain).ObjectValue15 <> "" And CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue18 Then
            businessInfo(businessIndex) = StringDecoder.DecodeText("")
            businessIndex += 1
            businessInfo(businessIndex) = CType(ComputeSummary(GetSharedHost()), frmMain).ObjectValue15
            businessIndex += 1
        End If
        If CType(ComputeSummary(GetSharedHost()), frmMain).ObjectValue17 <> "" And CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue19 Then
            businessInfo(businessIndex) = StringDecoder.DecodeText("")
            businessIndex += 1
            businessInfo(businessIndex) = CType(ComputeSummary(GetSharedHost()), frmMain).ObjectValue17
            businessIndex += 1
        End If
        If CType(ComputeSummary(GetSharedHost()), frmMain).ObjectValue13 <> "" And CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue16 Then
            businessInfo(businessIndex) = StringDecoder.DecodeText("")
            businessIndex += 1
            businessInfo(businessIndex) = CType(ComputeSummary(GetSharedHost()), frmMain).ObjectValue13
            businessIndex += 1
        End If
        If CType(ComputeSummary(GetSharedHost()), frmMain).ObjectValue14 <> "" And CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue17 Then
            businessInfo(businessIndex) = StringDecoder.DecodeText("")
            businessIndex += 1
            businessInfo(businessIndex) = CType(ComputeSummary(GetSharedHost()), frmMain).ObjectValue14
            businessIndex += 1
        End If

        ' Slots 1 to 15 map onto the name label, the address pair and business label pairs 1 to 6.
        SetLabelText(GetBusinessNameLabel(Me), ToStringValue(businessInfo(1)))
        SetLabelText(GetBusinessAddressLabel0(Me), ToStringValue(businessInfo(2)))
        SetLabelText(GetBusinessAddressLabel0b(Me), ToStringValue(businessInfo(3)))
        SetLabelText(GetBusinessLabel1(Me), ToStringValue(businessInfo(4)))
        SetLabelText(GetBusinessLabel1b(Me), ToStringValue(businessInfo(5)))
        SetLabelText(GetBusinessLabel2(Me), ToStringValue(businessInfo(6)))
        SetLabelText(GetBusinessLabel2b(Me), ToStringValue(businessInfo(7)))
        SetLabelText(GetBusinessLabel3(Me), ToStringValue(businessInfo(8)))
        SetLabelText(GetBusinessLabel3b(Me), ToStringValue(businessInfo(9)))
        SetLabelText(GetBusinessLabel4(Me), ToStringValue(businessInfo(10)))
        SetLabelText(GetBusinessLabel4b(Me), ToStringValue(businessInfo(11)))
        SetLabelText(GetBusinessLabel5(Me), ToStringValue(businessInfo(12)))
        SetLabelText(GetBusinessLabel5b(Me), ToStringValue(businessInfo(13)))
        SetLabelText(GetBusinessLabel6(Me), ToStringValue(businessInfo(14)))
        SetLabelText(GetBusinessLabel6b(Me), ToStringValue(businessInfo(15)))

        businessVisible = False
        ' The name and address need both label text and their flag. Labels 1 to 6 depend only on
        ' text, because their slots are filled only when the matching flag was set.
        If GetDbATLabelText(GetBusinessNameLabel(Me)) <> "" And CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue13 Then
            businessVisible = True
            SetControlVisible(GetBusinessNameLabel(Me), True)
        Else
            SetControlVisible(GetBusinessNameLabel(Me), False)
        End If
        If GetDbATLabelText(GetBusinessAddressLabel0b(Me)) <> "" And CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue15 Then
            businessVisible = True
            SetControlVisible(GetBusinessAddressLabel0b(Me), True)
            SetControlVisible(GetBusinessAddressLabel0(Me), True)
        Else
            SetControlVisible(GetBusinessAddressLabel0b(Me), False)
            SetControlVisible(GetBusinessAddressLabel0(Me), False)
        End If
        If GetDbATLabelText(GetBusinessLabel1b(Me)) <> "" Then
            businessVisible = True
            SetControlVisible(GetBusinessLabel1b(Me), True)
            SetControlVisible(GetBusinessLabel1(Me), True)
        Else
            SetControlVisible(GetBusinessLabel1b(Me), False)
            SetControlVisible(GetBusinessLabel1(Me), False)
        End If
        If GetDbATLabelText(GetBusinessLabel2b(Me)) <> "" Then
            businessVisible = True
            SetControlVisible(GetBusinessLabel2b(Me), True)
            SetControlVisible(GetBusinessLabel2(Me), True)
        Else
            SetControlVisible(GetBusinessLabel2b(Me), False)
            SetControlVisible(GetBusinessLabel2(Me), False)
        End If
        If GetDbATLabelText(GetBusinessLabel3b(Me)) <> "" Then
            businessVisible = True
            SetControlVisible(GetBusinessLabel3b(Me), True)
            SetControlVisible(GetBusinessLabel3(Me), True)
        Else
            SetControlVisible(GetBusinessLabel3b(Me), False)
            SetControlVisible(GetBusinessLabel3(Me), False)
        End If
        If GetDbATLabelText(GetBusinessLabel4b(Me)) <> "" Then
            businessVisible = True
            SetControlVisible(GetBusinessLabel4b(Me), True)
            SetControlVisible(GetBusinessLabel4(Me), True)
        Else
            SetControlVisible(GetBusinessLabel4b(Me), False)
            SetControlVisible(GetBusinessLabel4(Me), False)
        End If
        If GetDbATLabelText(GetBusinessLabel5b(Me)) <> "" Then
            businessVisible = True
            SetControlVisible(GetBusinessLabel5b(Me), True)
            SetControlVisible(GetBusinessLabel5(Me), True)
        Else
            SetControlVisible(GetBusinessLabel5b(Me), False)
            SetControlVisible(GetBusinessLabel5(Me), False)
        End If
        If GetDbATLabelText(GetBusinessLabel6b(Me)) <> "" Then
            businessVisible = True
            SetControlVisible(GetBusinessLabel6b(Me), True)
            SetControlVisible(GetBusinessLabel6(Me), True)
        Else
            SetControlVisible(GetBusinessLabel6b(Me), False)
            SetControlVisible(GetBusinessLabel6(Me), False)
        End If
        ' This replaces the frame and underline visibility set after the logo block. The frame now
        ' shows only if at least one business label is visible, but the header height above was
        ' already set from the earlier value.
        If businessVisible Then
            SetControlVisible(GetBusinessDataFrameShape(Me), True)
            SetControlVisible(GetLogoUnderLine(Me), True)
        Else
            SetControlVisible(GetBusinessDataFrameShape(Me), False)
            SetControlVisible(GetLogoUnderLine(Me), False)
        End If

        'Report type and dates
        If IsControlVisible(GetPanelActivity(GetInnerItem(GetSharedHost()))) Then
            SetLabelText(GetReportTypeLabel(Me), GetComboBoxText(GetComboBoxReportTypeActivity(GetInnerItem(GetSharedHost()))))
        ElseIf IsControlVisible(GetPanelExpenses(GetInnerItem(GetSharedHost()))) Then
            SetLabelText(GetReportTypeLabel(Me), GetComboBoxText(GetComboBoxReportTypeExpenses(GetInnerItem(GetSharedHost()))))
        End If
        ' When the expenses panel is hidden, the activity controls are used, even if the activity
        ' panel is hidden too.
        Dim expensesShown As Boolean = IsControlVisible(GetPanelExpenses(GetInnerItem(GetSharedHost())))
        If GetComboBoxText(If(expensesShown, GetComboBoxPeriodExpenses(GetInnerItem(GetSharedHost())), GetComboBoxPeriodActivity(GetInnerItem(GetSharedHost())))) = StringDecoder.DecodeText("") Then
            SetLabelText(GetDatesLabel(Me), StringDecoder.DecodeText(""))
        Else
            ' The date range here uses a shorter encoded separator and no period name, unlike the
            ' header period line at the top.
            SetLabelText(GetDatesLabel(Me), ToDateString(GetDateTimePickerValue(If(expensesShown, GetDateTimePickerExpensesFrom(GetInnerItem(GetSharedHost())), GetDateTimePickerActivityTasksFrom(GetInnerItem(GetSharedHost())))).Date) & StringDecoder.DecodeText("IAB0AG8AIAA=") & ToDateString(GetDateTimePickerValue(If(expensesShown, GetDateTimePickerExpensesTo(GetInnerItem(GetSharedHost())), GetDateTimePickerActivityTasksTo(GetInnerItem(GetSharedHost())))).Date))
        End If

        'Printed line
        If CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue10 And Not CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue12 Then
            ' The three branches cover date only, name only, and name with date. When FlagValue10
            ' and FlagValue12 are both False, the label's text and visibility are left unchanged.
            SetLabelText(GetContactPersonLabel(Me), StringDecoder.DecodeText("UAByAGkAbgB0AGUAZAA6ACAA") & ToDateString(GetNow().Date))
            SetControlVisible(GetContactPersonLabel(Me), True)
        ElseIf Not CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue10 And CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue12 Then
            ' The employee name comes from a host item reached through ReadItemName, not
            ' GetInnerItem.
            SetLabelText(GetContactPersonLabel(Me), StringDecoder.DecodeText("UAByAGkAbgB0AGUAZAAgAEIAeQA6ACAA") & GetLabelText(GetLblEmployeeNameProjects(ReadItemName(GetSharedHost()))))
            SetControlVisible(GetContactPersonLabel(Me), True)
        ElseIf CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue10 And CType(ComputeSummary(GetSharedHost()), frmMain).FlagValue12 Then
            SetLabelText(GetContactPersonLabel(Me), StringDecoder.DecodeText("UAByAGkAbgB0AGUAZAAgAEIAeQA6ACAA") & GetLabelText(GetLblEmployeeNameProjects(ReadItemName(GetSharedHost()))) & StringDecoder.DecodeText("IAAgACgA") & ToDateString(GetNow().Date) & StringDecoder.DecodeText("KQA="))
            SetControlVisible(GetContactPersonLabel(Me), True)
        End If

        ' The loaded state is read before ResetState and is passed to SetAutoRefresh. RunUpdate
        ' runs last, after every label and section above has been set.
        dataLoaded = IsDataLoaded(Me)
        SetAutoRefresh(Me, dataLoaded)
        ResetState(Me)
        RunUpdate(Me)
    End Sub

#End Region
End Class
