Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills a string array with one report's text, one element per line. Only one report is built,
    ''' chosen from the first visible grid in this order: activity, expenses, projects. Each report
    ''' has a header block followed by one line per grid row. Nothing in this function catches
    ''' exceptions, so a failed cast, date parse or number parse reaches the caller.
    ''' </summary>
    Friend Function BuildReportLines() As Array
        Dim rowCount, rowIndex As Integer
        Dim lines() As String
        Dim activityTitle, clientName, activityClientLine, employeeName, activityEmployeeLine As String
        Dim activityLine, activityColumnCount As Integer
        Dim activityTasksLine, projectName, activityProjectLine, activityPrintLine, activityListTitle, taskType, activityTaskLine, activityPeriod, fromDate, toDate, sumActivity, activityBillingLine, tasksTimeSum, activityHoursLine, numberOfTasks, cellText As String
        Dim columnIndex As Integer
        Dim rowText, extraText2, headerText, extraText1 As String
        Dim cellDate As DateTime
        Dim extraText3, reduceText, remarksText, nameText, rateText, hoursText, fieldText As String
        Dim startHour As Integer
        Dim startHourText As String
        Dim startMinute As Integer
        Dim startMinuteText As String
        Dim endHour As Integer
        Dim endHourText As String
        Dim endMinute As Integer
        Dim endMinuteText, expClientName, expClientLine, expEmployeeName, expEmployeeLine, expensesTitle, expenseType, expTypeLine As String
        Dim expenseLine, expColumnCount As Integer
        Dim expCountLine, expProjectName, expProjectLine, expPrintLine, expListTitle, expensesPeriod, expFromDate, expToDate, totalExpenses, expBillingLine, numberOfExpenses, expCellText As String
        Dim expColumnIndex As Integer
        Dim expRowText, billingType, prjBillingLine, prjClientName, prjClientLine As String
        Dim projectLine, prjColumnCount As Integer
        Dim prjCountLine, projectsTitle, projectStatus, prjStatusLine, prjPrintLine, prjListTitle, projectsPeriod, prjFromDate, prjToDate, numberOfProjects, prjCellText As String
        Dim prjColumnIndex As Integer
        Dim prjRowText As String
        Dim pickedDate As DateTime
        Dim columnWidth, expColumnWidth, prjColumnWidth As Integer

        rowCount = 0
        rowIndex = 0
        ' Starts as a two-element array with nothing assigned. If none of the three grids is
        ' visible, this empty array is returned unchanged.
        lines = New String(1) {}
        ' The activity grid is checked first, so if more than one grid is visible at once, the
        ' expenses and projects reports are never built.
        If GetGridVisible(GetDataGridViewActivity(Me)) Then
            ' Both picker values are cut to their date part before DateToText. Any time of day on
            ' the pickers therefore never appears in the period line.
            pickedDate = GetPickerValue(GetTasksFromDateTimePicker(Me))
            fromDate = DateToText(pickedDate.Date)
            pickedDate = GetPickerValue(GetTasksToDateTimePicker(Me))
            toDate = DateToText(pickedDate.Date)
            ' The four combo texts are read once here. Each one later produces a header line only
            ' when it is non-empty, so an unused filter leaves no trace in the report.
            clientName = GetComboText(GetClientNameActivityComboBox(Me))
            projectName = GetComboText(GetProjectActivityComboBox(Me))
            taskType = GetComboText(GetTaskActivityComboBox(Me))
            employeeName = GetComboText(GetEmployeeActivityComboBox(Me))
            numberOfTasks = GetTextBoxText(GetNumberOfTasksTextBox(Me))
            tasksTimeSum = GetTextBoxText(GetTasksTimeSumTextBox(Me))
            sumActivity = GetTextBoxText(GetSumActivityTextBox(Me))
            activityTitle = StringDecoder.DecodeText("QQBDAFQASQBWAEkAVABZACAAIABSAEUAUABPAFIAVAA=")
            activityPeriod = ""
            ' The period combo's text is compared with a fixed decoded value. When they match, a
            ' single fixed period label is used. Otherwise the label is followed by the from and
            ' to dates joined by a separator.
            If CStr(GetComboText(GetPeriodActivityComboBox(Me))) = StringDecoder.DecodeText("") Then
                activityPeriod = StringDecoder.DecodeText("RgBPAFIAIABEAEEAVABFAFMAOgAgACAAIAAgAEEATABMACAARABBAFQARQBTAA==")
            Else
                activityPeriod = StringDecoder.DecodeText("RgBPAFIAIABEAEEAVABFAFMAOgAgACAAIAA=") & fromDate & StringDecoder.DecodeText("IAAgAC0AIAAgAA==") & toDate
            End If
            activityClientLine = StringDecoder.DecodeText("QwBMAEkARQBOAFQAIABOAEEATQBFADoAIAAgACAA") & clientName
            activityProjectLine = StringDecoder.DecodeText("UABSAE8ASgBFAEMAVAAgAE4AQQBNAEUAOgAgACAAIAA=") & projectName
            activityEmployeeLine = StringDecoder.DecodeText("RQBNAFAATABPAFkARQBFACAATgBBAE0ARQA6ACAAIAAgAA==") & employeeName
            activityTaskLine = StringDecoder.DecodeText("VABBAFMASwAgAFQAWQBQAEUAOgAgACAAIAA=") & taskType
            Dim activityPrintLabel As String = StringDecoder.DecodeText("UABSAEkATgBUAEkATgBHACAARABBAFQARQA6ACAAIAAgAA==")
            ' The printing date comes from the current time, cut to its date part. It does not
            ' come from either picker.
            pickedDate = GetNowDateTime()
            activityPrintLine = activityPrintLabel & DateToText(pickedDate.Date)
            activityTasksLine = StringDecoder.DecodeText("TgBVAE0AQgBFAFIAIABPAEYAIABUAEEAUwBLAFMAOgAgACAAIAA=") & numberOfTasks
            activityHoursLine = StringDecoder.DecodeText("VABPAFQAQQBMACAASABPAFUAUgBTADoAIAAgACAA") & tasksTimeSum
            activityBillingLine = StringDecoder.DecodeText("VABPAFQAQQBMACAAQgBJAEwATABJAE4ARwA6ACAAIAAgAA==") & sumActivity
            activityListTitle = StringDecoder.DecodeText("VABBAFMASwBTACAATABJAFMAVAA6AA==")
            activityLine = 0
            ' Every write follows the same pattern: grow the upper bound to the current index plus
            ' one, write, then advance the index. Preserve keeps the earlier lines, and one spare
            ' slot always stays above the line just written. For example, with activityLine 0 the
            ' bound becomes 1, index 0 is written, and activityLine becomes 1.
            ReDim Preserve lines(activityLine + 1)
            lines(activityLine) = activityTitle & StringDecoder.DecodeText("CQA=")
            activityLine += 1
            ReDim Preserve lines(activityLine + 1)
            lines(activityLine) = ""
            activityLine += 1
            ReDim Preserve lines(activityLine + 1)
            lines(activityLine) = activityPeriod
            activityLine += 1
            ' In the activity report, the printing-date line is added only when the main form's
            ' FlagValue10 is set. The expenses and projects reports always include it. The cast
            ' throws if the shared form is not a frmMain.
            If CType(GetMainForm(GetMyForms()), frmMain).FlagValue10 Then
                ReDim Preserve lines(activityLine + 1)
                lines(activityLine) = activityPrintLine & StringDecoder.DecodeText("CQA=")
                activityLine += 1
            End If
            ReDim Preserve lines(activityLine + 1)
            lines(activityLine) = ""
            activityLine += 1
            ' Filter lines follow in a fixed order: client, project, task type, employee, then the
            ' task count. Each one is added only when its text is non-empty.
            If clientName <> "" Then
                ReDim Preserve lines(activityLine + 1)
                lines(activityLine) = activityClientLine & StringDecoder.DecodeText("CQA=")
                activityLine += 1
            End If
            If projectName <> "" Then
                ReDim Preserve lines(activityLine + 1)
                lines(activityLine) = activityProjectLine & StringDecoder.DecodeText("CQA=")
                activityLine += 1
            End If
            If taskType <> "" Then
                ReDim Preserve lines(activityLine + 1)
                lines(activityLine) = activityTaskLine & StringDecoder.DecodeText("CQA=")
                activityLine += 1
            End If
            If employeeName <> "" Then
                ReDim Preserve lines(activityLine + 1)
                lines(activityLine) = activityEmployeeLine & StringDecoder.DecodeText("CQA=")
                activityLine += 1
            End If
            If numberOfTasks <> "" Then
                ReDim Preserve lines(activityLine + 1)
                lines(activityLine) = activityTasksLine & StringDecoder.DecodeText("CQA=")
                activityLine += 1
            End If
            If tasksTimeSum <> "" Then
                ' The bound is raised by two because two lines are written before the next resize.
                ' These are the hours line and the line after it.
                ReDim Preserve lines(activityLine + 2)
                lines(activityLine) = activityHoursLine & StringDecoder.DecodeText("CQA=")
                activityLine += 1
                lines(activityLine) = StringDecoder.DecodeText("")
                activityLine += 1
            End If
            ' The billing line is skipped when the text box is empty or equals a fixed decoded
            ' value. The second test re-reads the text box instead of using sumActivity. It writes
            ' three lines, so the bound is raised by three.
            If sumActivity <> "" And CStr(GetTextBoxText(GetSumActivityTextBox(Me))) <> StringDecoder.DecodeText("MAA=") Then
                ReDim Preserve lines(activityLine + 3)
                lines(activityLine) = activityBillingLine & StringDecoder.DecodeText("CQA=")
                activityLine += 1
                lines(activityLine) = StringDecoder.DecodeText("")
                activityLine += 1
                lines(activityLine) = ""
                activityLine += 1
            End If
            ' A blank line and the list title always come between the header block and the rows.
            ' This holds even when every optional line was skipped.
            ReDim Preserve lines(activityLine + 1)
            lines(activityLine) = ""
            activityLine += 1
            ReDim Preserve lines(activityLine + 1)
            lines(activityLine) = activityListTitle
            activityLine += 1
            ' Room is reserved for every grid row in one resize. Row i is written at index
            ' activityLine + i, so the highest index written is activityLine + rowCount - 1. The
            ' last element of the returned array is left unassigned.
            rowCount = GetGridRowCount(GetDataGridViewActivity(Me))
            ReDim Preserve lines(rowCount + activityLine)
            activityColumnCount = GetGridColumnCount(GetDataGridViewActivity(Me))
            For rowIndex = 0 To rowCount - 1
                rowText = ""
                columnIndex = 0
                cellText = ""
                ' Rows are numbered from 1, not from their zero-based grid index. Row index 0 is
                ' labelled 1, followed by a decoded separator.
                rowText = rowText & IntToText(rowIndex + 1) & StringDecoder.DecodeText("KQAgACAAIAA=")
                For columnIndex = 0 To activityColumnCount - 1
                    ' Hidden columns are skipped entirely. Visible cells are appended in
                    ' column-index order, each followed by the same decoded separator.
                    If GetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), columnIndex)) Then
                        columnWidth = GetColumnWidth(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), columnIndex))
                        cellText = GetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewActivity(Me)), rowIndex)), columnIndex)).ToString()
                        headerText = GetColumnHeaderText(GetGridColumn(GetGridColumns(GetDataGridViewActivity(Me)), columnIndex))
                        fieldText = ""
                        cellDate = Nothing
                        hoursText = ""
                        nameText = ""
                        rateText = ""
                        reduceText = ""
                        extraText1 = ""
                        extraText2 = ""
                        extraText3 = ""
                        remarksText = ""
                        ' The column's header text picks how the cell is formatted. Each
                        ' recognised header gets its own decoded label before the value. Select
                        ' Case takes only the first Case whose decoded text matches.
                        Select Case headerText
                            Case StringDecoder.DecodeText("RABhAHQAZQA=")
                                ' The date column is parsed and written as its date part only, so
                                ' any time stored in the cell is dropped.
                                cellDate = ParseDate(cellText)
                                fieldText = DateToText(cellDate.Date)
                            Case StringDecoder.DecodeText("UwB0AGEAcgB0ACAAdABpAG0AZQA=")
                                cellDate = ParseDate(cellText)
                                ' Only the hour and minute of the start time are kept. Each part
                                ' below 10 gets a fixed decoded prefix, while values of 10 or more
                                ' are written as they are.
                                startHour = cellDate.Hour
                                startMinute = cellDate.Minute
                                startHourText = ""
                                startMinuteText = ""
                                If startHour >= 10 Then
                                    startHourText = IntToText(startHour)
                                Else
                                    startHourText = StringDecoder.DecodeText("MAA=") & IntToText(startHour)
                                End If
                                If startMinute >= 10 Then
                                    startMinuteText = IntToText(startMinute)
                                Else
                                    startMinuteText = StringDecoder.DecodeText("MAA=") & IntToText(startMinute)
                                End If
                                fieldText = StringDecoder.DecodeText("fAAgACAARgByAG8AbQA6ACAAIAA=") & startHourText & StringDecoder.DecodeText("OgA=") & startMinuteText
                            Case StringDecoder.DecodeText("RQBuAGQAIAB0AGkAbQBlAA==")
                                cellDate = ParseDate(cellText)
                                ' The end time is handled like the start time: its hour and minute
                                ' are each given the prefix when below 10. It has its own leading
                                ' label and the same separator between hour and minute.
                                endHour = cellDate.Hour
                                endMinute = cellDate.Minute
                                endHourText = ""
                                endMinuteText = ""
                                If endHour >= 10 Then
                                    endHourText = IntToText(endHour)
                                Else
                                    endHourText = StringDecoder.DecodeText("MAA=") & IntToText(endHour)
                                End If
                                If endMinute >= 10 Then
                                    endMinuteText = IntToText(endMinute)
                                Else
                                    endMinuteText = StringDecoder.DecodeText("MAA=") & IntToText(endMinute)
                                End If
                                fieldText = StringDecoder.DecodeText("IAAtACAAIAA=") & endHourText & StringDecoder.DecodeText("OgA=") & endMinuteText
                            Case StringDecoder.DecodeText("TgBlAHQAIABoAG8AdQByAHMA")
                                ' The cell text is parsed to a Double and passed to RoundValue
                                ' with 3 before being turned back into text with a trailing label.
                                ' A cell that does not parse makes the whole function fail.
                                hoursText = DoubleToText(RoundValue(ParseStringToDouble(cellText), 3))
                                fieldText = StringDecoder.DecodeText("fAAgACAAVABvAHQAYQBsACAAdABpAG0AZQA6ACAAIAA=") & hoursText & StringDecoder.DecodeText("IABIAG8AdQByAHMA")
                            Case StringDecoder.DecodeText("VABhAHMAawAgAGQAZQBzAGMAcgBpAHAAdABpAG8AbgA=")
                                nameText = cellText
                                fieldText = StringDecoder.DecodeText("fAAgACAAVABhAHMAawA6ACAAIAA=") & nameText
                            Case StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAG4AYQBtAGUA")
                                nameText = cellText
                                fieldText = StringDecoder.DecodeText("fAAgACAAUAByAG8AagBlAGMAdAA6ACAAIAA=") & nameText
                            Case StringDecoder.DecodeText("VABhAHMAawAgAHIAYQB0AGUA")
                                rateText = cellText
                                fieldText = StringDecoder.DecodeText("fAAgACAAVABhAHMAawAgAHIAYQB0AGUAOgAgACAA") & rateText
                            Case StringDecoder.DecodeText("UgBlAGQAdQBjAGUAIABNAGkAbgAuAA==")
                                reduceText = cellText
                                fieldText = StringDecoder.DecodeText("fAAgACAAUgBlAGQAdQBjAGUAIABNAGkAbgAuADoAIAAgAA==") & reduceText
                            Case StringDecoder.DecodeText("")
                                extraText1 = cellText
                                fieldText = StringDecoder.DecodeText("IAA=") & extraText1
                            Case StringDecoder.DecodeText("")
                                extraText2 = cellText
                                fieldText = StringDecoder.DecodeText("") & extraText2
                            Case StringDecoder.DecodeText("")
                                extraText3 = cellText
                                fieldText = StringDecoder.DecodeText("") & extraText3
                            Case StringDecoder.DecodeText("")
                                remarksText = cellText
                                fieldText = StringDecoder.DecodeText("fAAgACAAUgBlAG0AYQByAGsAcwA6ACAAIAA=") & remarksText
                            Case StringDecoder.DecodeText("VABhAHMAawAgAHQAbwB0AGEAbAA=")
                                remarksText = cellText
                                fieldText = StringDecoder.DecodeText("fAAgACAAVABvAHQAYQBsADoAIAAgAA==") & remarksText
                            ' A header that matches no case is written as the raw cell text, with
                            ' no label in front of it.
                            Case Else
                                fieldText = cellText
                        End Select
                        rowText = rowText & fieldText
                        rowText = rowText & StringDecoder.DecodeText("IAAgACAA")
                    End If
                Next columnIndex
                ' With, say, activityLine 9 after the header block, the first grid row lands at
                ' index 9 and the second at 10.
                lines(rowIndex + activityLine) = rowText
            Next rowIndex
        ElseIf GetGridVisible(GetDataGridViewExpenses(Me)) Then
            ' The expenses report is built only when the activity grid is hidden and the expenses
            ' grid is visible. Its header follows the same growth pattern as the activity report,
            ' with its own labels.
            pickedDate = GetPickerValue(GetDateTimePickerExpensesFrom(Me))
            expFromDate = DateToText(pickedDate.Date)
            pickedDate = GetPickerValue(GetDateTimePickerExpensesTo(Me))
            expToDate = DateToText(pickedDate.Date)
            expClientName = GetComboText(GetCBoxClientsListExpenses(Me))
            expProjectName = GetComboText(GetCBoxProjectsExpenses(Me))
            expenseType = GetComboText(GetComboBoxExpensesTypes(Me))
            expEmployeeName = GetComboText(GetCBoxEmployeeExpenses(Me))
            numberOfExpenses = GetTextBoxText(GetTxtBoxNumberOfExpenses(Me))
            totalExpenses = GetTextBoxText(GetTxtBoxTotalExpenses(Me))
            expensesTitle = StringDecoder.DecodeText("RQBYAFAARQBOAFMARQBTACAAIABSAEUAUABPAFIAVAA=")
            expensesPeriod = ""
            If CStr(GetComboText(GetComboBoxPeriodExpenses(Me))) = StringDecoder.DecodeText("") Then
                expensesPeriod = StringDecoder.DecodeText("RgBPAFIAIABEAEEAVABFAFMAOgAgACAAIAAgAEEATABMACAARABBAFQARQBTAA==")
            Else
                expensesPeriod = StringDecoder.DecodeText("RgBPAFIAIABEAEEAVABFAFMAOgAgACAAIAA=") & expFromDate & StringDecoder.DecodeText("IAAgAC0AIAAgAA==") & expToDate
            End If
            expClientLine = StringDecoder.DecodeText("QwBMAEkARQBOAFQAIABOAEEATQBFADoAIAAgACAA") & expClientName
            expProjectLine = StringDecoder.DecodeText("UABSAE8ASgBFAEMAVAAgAE4AQQBNAEUAOgAgACAAIAA=") & expProjectName
            expEmployeeLine = StringDecoder.DecodeText("RQBNAFAATABPAFkARQBFACAATgBBAE0ARQA6ACAAIAAgAA==") & expEmployeeName
            expTypeLine = StringDecoder.DecodeText("RQBYAFAARQBOAFMARQAgAFQAWQBQAEUAOgAgACAAIAA=") & expenseType
            Dim expensesPrintLabel As String = StringDecoder.DecodeText("UABSAEkATgBUAEkATgBHACAARABBAFQARQA6ACAAIAAgAA==")
            pickedDate = GetNowDateTime()
            expPrintLine = expensesPrintLabel & DateToText(pickedDate.Date)
            expCountLine = StringDecoder.DecodeText("TgBVAE0AQgBFAFIAIABPAEYAIABFAFgAUABFAE4AUwBFAFMAOgAgACAAIAA=") & numberOfExpenses
            expBillingLine = StringDecoder.DecodeText("VABPAFQAQQBMACAAQgBJAEwATABJAE4ARwA6ACAAIAAgAA==") & totalExpenses
            expListTitle = StringDecoder.DecodeText("RQBYAFAARQBOAFMARQBTACAATABJAFMAVAA6AA==")
            expenseLine = 0
            ReDim Preserve lines(expenseLine + 1)
            lines(expenseLine) = expensesTitle & StringDecoder.DecodeText("CQA=")
            expenseLine += 1
            ReDim Preserve lines(expenseLine + 1)
            lines(expenseLine) = ""
            expenseLine += 1
            ' Writing index 3 right after this resize relies on the spare slot: the bound is 3
            ' once expenseLine is 2. Moving the blank-line write ahead of this ReDim would need
            ' its own resize.
            ReDim Preserve lines(expenseLine + 1)
            lines(expenseLine) = expensesPeriod
            expenseLine += 1
            lines(expenseLine) = ""
            expenseLine += 1
            ReDim Preserve lines(expenseLine + 1)
            ' Unlike the activity report, the printing-date line is always written here, with no
            ' flag check.
            lines(expenseLine) = expPrintLine & StringDecoder.DecodeText("CQA=")
            expenseLine += 1
            If expClientName <> "" Then
                ReDim Preserve lines(expenseLine + 1)
                lines(expenseLine) = expClientLine & StringDecoder.DecodeText("CQA=")
                expenseLine += 1
            End If
            If expProjectName <> "" Then
                ReDim Preserve lines(expenseLine + 1)
                lines(expenseLine) = expProjectLine & StringDecoder.DecodeText("CQA=")
                expenseLine += 1
            End If
            If expenseType <> "" Then
                ReDim Preserve lines(expenseLine + 1)
                lines(expenseLine) = expTypeLine & StringDecoder.DecodeText("CQA=")
                expenseLine += 1
            End If
            If expEmployeeName <> "" Then
                ReDim Preserve lines(expenseLine + 1)
                lines(expenseLine) = expEmployeeLine & StringDecoder.DecodeText("CQA=")
                expenseLine += 1
            End If
            If numberOfExpenses <> "" Then
                ReDim Preserve lines(expenseLine + 1)
                lines(expenseLine) = expCountLine & StringDecoder.DecodeText("CQA=")
                expenseLine += 1
            End If
            ' As in the activity report, the total line is skipped when the text box is empty or
            ' equals the fixed decoded value. It writes three lines, so the bound is raised by
            ' three.
            If totalExpenses <> "" And CStr(GetTextBoxText(GetTxtBoxTotalExpenses(Me))) <> StringDecoder.DecodeText("MAA=") Then
                ReDim Preserve lines(expenseLine + 3)
                lines(expenseLine) = expBillingLine & StringDecoder.DecodeText("CQA=")
                expenseLine += 1
                lines(expenseLine) = StringDecoder.DecodeText("")
                expenseLine += 1
                lines(expenseLine) = ""
                expenseLine += 1
            End If
            ReDim Preserve lines(expenseLine + 1)
            lines(expenseLine) = ""
            expenseLine += 1
            ReDim Preserve lines(expenseLine + 1)
            lines(expenseLine) = expListTitle
            expenseLine += 1
            rowCount = GetGridRowCount(GetDataGridViewExpenses(Me))
            ' Room for all expense rows is reserved in one step, leaving the same unassigned
            ' element at the end as the activity report.
            ReDim Preserve lines(rowCount + expenseLine)
            expColumnCount = GetGridColumnCount(GetDataGridViewExpenses(Me))
            For rowIndex = 0 To rowCount - 1
                expRowText = ""
                expColumnIndex = 0
                expCellText = ""
                ' Expense rows use a different decoded separator after the row number than
                ' activity rows do.
                expRowText = expRowText & IntToText(rowIndex + 1) & StringDecoder.DecodeText("KQAgACAA")
                For expColumnIndex = 0 To expColumnCount - 1
                    If GetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewExpenses(Me)), expColumnIndex)) Then
                        expColumnWidth = GetColumnWidth(GetGridColumn(GetGridColumns(GetDataGridViewExpenses(Me)), expColumnIndex))
                        ' Expense cells get no per-header formatting. Each visible cell's text is
                        ' appended as it is, followed by the separator.
                        expCellText = GetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewExpenses(Me)), rowIndex)), expColumnIndex)).ToString()
                        expRowText = expRowText & expCellText
                        expRowText = expRowText & StringDecoder.DecodeText("IAAgACAA")
                    End If
                Next expColumnIndex
                lines(rowIndex + expenseLine) = expRowText
            Next rowIndex
        ElseIf GetGridVisible(GetDataGridViewProjects(Me)) Then
            ' The projects report is built only when both the activity and expenses grids are
            ' hidden. It reads no employee or task filter; only client, status, billing type and
            ' the project count can add header lines.
            pickedDate = GetPickerValue(GetProjectsFromPicker(Me))
            prjFromDate = DateToText(pickedDate.Date)
            pickedDate = GetPickerValue(GetProjectsToPicker(Me))
            prjToDate = DateToText(pickedDate.Date)
            prjClientName = GetComboText(GetClientsNameProjectsComboBox(Me))
            projectStatus = GetComboText(GetProjectsStatusProjectsComboBox(Me))
            billingType = GetComboText(GetBillingProjectsComboBox(Me))
            numberOfProjects = GetTextBoxText(GetNumberOfProjectsTextBox(Me))
            projectsTitle = StringDecoder.DecodeText("UABSAE8ASgBFAEMAVABTACAAIABSAEUAUABPAFIAVAA=")
            projectsPeriod = ""
            If CStr(GetComboText(GetPeriodProjectsComboBox(Me))) = StringDecoder.DecodeText("") Then
                projectsPeriod = StringDecoder.DecodeText("RgBPAFIAIABEAEEAVABFAFMAOgAgACAAIAAgAEEATABMACAARABBAFQARQBTAA==")
            Else
                projectsPeriod = StringDecoder.DecodeText("RgBPAFIAIABEAEEAVABFAFMAOgAgACAAIAA=") & prjFromDate & StringDecoder.DecodeText("IAAgAC0AIAAgAA==") & prjToDate
            End If
            prjClientLine = StringDecoder.DecodeText("QwBMAEkARQBOAFQAIABOAEEATQBFADoAIAAgACAA") & prjClientName
            prjStatusLine = StringDecoder.DecodeText("UABSAE8ASgBFAEMAVABTACAAUwBUAEEAVABVAFMAOgAgACAAIAA=") & projectStatus
            prjBillingLine = StringDecoder.DecodeText("QgBJAEwATABJAE4ARwAgAFQAWQBQAEUAOgAgACAAIAA=") & billingType
            Dim projectsPrintLabel As String = StringDecoder.DecodeText("UABSAEkATgBUAEkATgBHACAARABBAFQARQA6ACAAIAAgAA==")
            pickedDate = GetNowDateTime()
            prjPrintLine = projectsPrintLabel & DateToText(pickedDate.Date)
            prjCountLine = StringDecoder.DecodeText("TgBVAE0AQgBFAFIAIABPAEYAIABQAFIATwBKAEUAQwBUAFMAOgAgACAAIAA=") & numberOfProjects
            prjListTitle = StringDecoder.DecodeText("UABSAE8ASgBFAEMAVABTACAATABJAFMAVAA6AA==")
            projectLine = 0
            ReDim Preserve lines(projectLine + 1)
            lines(projectLine) = projectsTitle & StringDecoder.DecodeText("CQA=")
            projectLine += 1
            ReDim Preserve lines(projectLine + 1)
            lines(projectLine) = ""
            projectLine += 1
            ReDim Preserve lines(projectLine + 1)
            lines(projectLine) = projectsPeriod
            projectLine += 1
            ' As in the expenses report, this write uses the spare slot left by the resize just
            ' above.
            lines(projectLine) = ""
            projectLine += 1
            ReDim Preserve lines(projectLine + 1)
            lines(projectLine) = prjPrintLine & StringDecoder.DecodeText("CQA=")
            projectLine += 1
            If prjClientName <> "" Then
                ReDim Preserve lines(projectLine + 1)
                lines(projectLine) = prjClientLine & StringDecoder.DecodeText("CQA=")
                projectLine += 1
            End If
            If projectStatus <> "" Then
                ReDim Preserve lines(projectLine + 1)
                lines(projectLine) = prjStatusLine & StringDecoder.DecodeText("CQA=")
                projectLine += 1
            End If
            If billingType <> "" Then
                ReDim Preserve lines(projectLine + 1)
                lines(projectLine) = prjBillingLine & StringDecoder.DecodeText("CQA=")
                projectLine += 1
            End If
            If numberOfProjects <> "" Then
                ReDim Preserve lines(projectLine + 1)
                lines(projectLine) = prjCountLine & StringDecoder.DecodeText("CQA=")
                projectLine += 1
            End If
            ReDim Preserve lines(projectLine + 1)
            lines(projectLine) = ""
            projectLine += 1
            ReDim Preserve lines(projectLine + 1)
            lines(projectLine) = prjListTitle
            projectLine += 1
            rowCount = GetGridRowCount(GetDataGridViewProjects(Me))
            ' Room is reserved for every project row at once. Row i is written at projectLine + i,
            ' and the final element stays unassigned.
            ReDim Preserve lines(rowCount + projectLine)
            prjColumnCount = GetGridColumnCount(GetDataGridViewProjects(Me))
            For rowIndex = 0 To rowCount - 1
                prjRowText = ""
                prjColumnIndex = 0
                prjCellText = ""
                prjRowText = prjRowText & IntToText(rowIndex + 1) & StringDecoder.DecodeText("KQAgACAA")
                For prjColumnIndex = 0 To prjColumnCount - 1
                    If GetColumnVisible(GetGridColumn(GetGridColumns(GetDataGridViewProjects(Me)), prjColumnIndex)) Then
                        prjColumnWidth = GetColumnWidth(GetGridColumn(GetGridColumns(GetDataGridViewProjects(Me)), prjColumnIndex))
                        ' Project cells, like expense cells, are copied as their raw text in
                        ' column-index order, skipping hidden columns.
                        prjCellText = GetCellValue(GetRowCell(GetRowCells(GetGridRow(GetGridRows(GetDataGridViewProjects(Me)), rowIndex)), prjColumnIndex)).ToString()
                        prjRowText = prjRowText & prjCellText
                        prjRowText = prjRowText & StringDecoder.DecodeText("IAAgACAA")
                    End If
                Next prjColumnIndex
                lines(rowIndex + projectLine) = prjRowText
            Next rowIndex
        End If
        ' The array is returned as a plain Array. Its length is the header lines, plus the grid
        ' rows, plus one trailing unassigned element, or two empty elements when no grid is
        ' visible.
        Return lines
    End Function
End Class
