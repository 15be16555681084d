' Fills a data report's headers at report start from the state of the main window. The visible
' panel (activity, expenses or projects) picks the title, the date period and the search-criteria
' lines. Settings on frmMain pick the logo, the printing date and the business-info block. It then
' scales the pixel widths of the main window's grid columns into report column widths and left
' offsets, stored in clsWeldaLioUserInterface lists, and copies the column titles into two rows of
' labels. Finally it empties the main window's shared column lists. The footer and header handlers
' keep a page counter and can hide the page header once on request.
Imports dbAutoTrack.DataReports
Imports dbAutoTrack.DataReports.Design

Partial Public Class DataReport1
    Inherits dbATReport
#Region " Methods "
    Friend Sub DataReport1_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart

        ' Every step below runs under this handler. A failure at any point, such as non-numeric
        ' hours text or an empty column list, skips all later steps and only shows the generic
        ' report error message.
        Try
            Dim strDateFrom, strDateTo, strPeriod As String

            strDateFrom = ""
            strDateTo = ""
            strPeriod = ""
            ' Widths are rebuilt from scratch on each report start because the left-offset loop
            ' further down reads them by index from 0. Stale entries from an earlier report would
            ' shift every column.
            clsWeldaLioUserInterface.ReportColumnWidths.Clear()

            ' Only the first visible panel, checked in the order activity, expenses, projects, is
            ' used. If none is visible, the title labels keep their designed text and strPeriod
            ' stays empty, which later blanks the page-header dates label.
            If frmWeldaLioMain.PanelActivity.Visible = True Then
                lblReportType.Text = "Activity Report"
                lblReportTypePageHeader.Text = "Activity Report"
                ' Value.Date drops the time of day and is converted implicitly to a string, so the
                ' period text follows the current culture's date form.
                strDateFrom = frmWeldaLioMain.DateTimePickerActivityTasksFrom.Value.Date
                strDateTo = frmWeldaLioMain.DateTimePickerActivityTasksTo.Value.Date
                strPeriod = strDateFrom & "  to:  " & strDateTo
                lblReportHeader1.Text = strPeriod
                ' Choosing 'All dates' overrides the picker range here and also in the page-header
                ' copy, which is set later from strPeriod.
                If frmWeldaLioMain.ComboBoxPeriodActivity.Text = "All dates" Then
                    strPeriod = "All dates"
                    lblReportHeader1.Text = strPeriod
                End If
            ElseIf frmWeldaLioMain.PanelExpenses.Visible = True Then
                lblReportType.Text = "Expenses Report"
                lblReportTypePageHeader.Text = "Expenses Report"
                strDateFrom = frmWeldaLioMain.DateTimePickerExpensesFrom.Value.Date
                strDateTo = frmWeldaLioMain.DateTimePickerExpensesTo.Value.Date
                strPeriod = strDateFrom & "  to:  " & strDateTo
                lblReportHeader1.Text = strPeriod
                If frmWeldaLioMain.ComboBoxPeriodExpenses.Text = "All dates" Then
                    strPeriod = "All dates"
                    lblReportHeader1.Text = strPeriod
                End If
            ElseIf frmWeldaLioMain.PanelProjects.Visible = True Then
                lblReportType.Text = "Projects List"
                lblReportTypePageHeader.Text = "Projects List"
                strDateFrom = frmWeldaLioMain.DateTimePickerProjectsFrom.Value.Date
                strDateTo = frmWeldaLioMain.DateTimePickerProjectsTo.Value.Date
                strPeriod = strDateFrom & "  to:  " & strDateTo
                lblReportHeader1.Text = strPeriod
                If frmWeldaLioMain.cBoxPeriodProjects.Text = "All dates" Then
                    strPeriod = "All dates"
                    lblReportHeader1.Text = strPeriod
                End If
            End If

            ' FlagValue10 controls both this report-header date and the 'Printed:' text in the
            ' page header further down. When it is off, only the title label is hidden here, so
            ' lblReportHeader2 keeps its designed text.
            If frmMain.FlagValue10 = True Then
                lblReportHeader2.Text = Now.Date
            Else : Me.DbATLabelPrintingDateTitle.Visible = False
            End If

            ' The logo is loaded under its own handler, so a missing or unreadable file only warns
            ' and the rest of the setup still runs. VB's And evaluates both operands, so the path
            ' comparison runs even when FlagValue20 is off.
            Try
                If frmMain.ObjectValue16 <> "" And frmMain.FlagValue20 = True Then
                    Me.DbATPictureLogo.Image = Image.FromFile(frmMain.ObjectValue16)
                    Me.DbATPicture1.Image = Image.FromFile(frmMain.ObjectValue16)
                End If
            Catch ex As Exception
                Dim messageText As String = "Problem with the Logo file. It might be missing or corrupted."
                Dim msgStyle As MsgBoxStyle = MsgBoxStyle.Exclamation
                Dim msgboxTitle As String = "Logo File Error"
                Dim msgResult As MsgBoxResult = MsgBox(messageText, msgStyle, msgboxTitle)
            End Try

            ' These nine flags are the ones that gate the logo and the eight business-info pairs
            ' below. The separator shape and line are hidden only when all nine are off, whether
            ' or not the matching values are empty.
            If frmMain.FlagValue13 = False _
            And frmMain.FlagValue20 = False _
            And frmMain.FlagValue15 = False _
            And frmMain.FlagValue21 = False _
            And frmMain.FlagValue14 = False _
            And frmMain.FlagValue18 = False _
            And frmMain.FlagValue19 = False _
            And frmMain.FlagValue16 = False _
            And frmMain.FlagValue17 = False Then

                Me.DbATShape5.Visible = False
                Me.DbATLine1.Visible = False
            Else
                Me.DbATShape5.Visible = True
                Me.DbATLine1.Visible = True
            End If

            ' Fourteen slots (indexes 0 to 13) are filled as caption/value pairs, with
            ' intSearchCriteria as the next free slot. The activity branch can fill all fourteen
            ' (four optional filters, two fixed totals, optional billing). Expenses fill at most
            ' twelve and projects at most eight.
            Dim arrstrSearchedCriteris(13) As String
            Dim intSearchCriteria As Integer = 0

            If frmWeldaLioMain.PanelActivity.Visible = True Then
                intSearchCriteria = 0
                If frmWeldaLioMain.ComboBoxClientNameActivity.Text <> "" Then
                    arrstrSearchedCriteris.SetValue("Client name: ", intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                    arrstrSearchedCriteris.SetValue(frmWeldaLioMain.ComboBoxClientNameActivity.Text, intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                End If
                If frmWeldaLioMain.ComboBoxProjectsActivity.Text <> "" Then
                    arrstrSearchedCriteris.SetValue("Project name: ", intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                    Dim strBillingType As String = ""
                    strBillingType = frmWeldaLioMain.lblBillingType.Text
                    ' The billing type label text is appended after four spaces, so project and
                    ' billing type share one value label.
                    arrstrSearchedCriteris.SetValue(frmWeldaLioMain.ComboBoxProjectsActivity.Text & "    " & strBillingType, intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                End If
                If frmWeldaLioMain.ComboBoxTaskActivity.Text <> "" Then
                    arrstrSearchedCriteris.SetValue("Task description: ", intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                    arrstrSearchedCriteris.SetValue(frmWeldaLioMain.ComboBoxTaskActivity.Text, intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                End If
                If frmWeldaLioMain.ComboBoxEmployeeActivity.Text <> "" Then
                    arrstrSearchedCriteris.SetValue("Tasks made by: ", intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                    arrstrSearchedCriteris.SetValue(frmWeldaLioMain.ComboBoxEmployeeActivity.Text, intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                End If
                arrstrSearchedCriteris.SetValue("Number of tasks: ", intSearchCriteria)
                intSearchCriteria = intSearchCriteria + 1
                arrstrSearchedCriteris.SetValue(frmWeldaLioMain.txtBoxNumberOfTasks.Text, intSearchCriteria)
                intSearchCriteria = intSearchCriteria + 1
                arrstrSearchedCriteris.SetValue("Total tasks hours: ", intSearchCriteria)
                intSearchCriteria = intSearchCriteria + 1
                ' CDec throws on non-numeric text, which ends the whole setup in the outer
                ' handler. Math.Round on a Decimal rounds halves to even, so 7.125 hours shows as
                ' 7.12 and 7.135 as 7.14.
                Dim totHour As Decimal = CDec(frmWeldaLioMain.txtBoxTasksTimeSum.Text)
                arrstrSearchedCriteris.SetValue(CStr(Math.Round(totHour, 2)), intSearchCriteria)
                intSearchCriteria = intSearchCriteria + 1
                ' Billing is listed only when its text box is visible on the main window. The pair
                ' count therefore depends on that form's layout state, not on the amount.
                If frmWeldaLioMain.txtBoxSumActivity.Visible = True Then
                    arrstrSearchedCriteris.SetValue("Total billing: ", intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                    arrstrSearchedCriteris.SetValue(frmWeldaLioMain.txtBoxSumActivity.Text & "  " & frmWeldaLioMain.lblCurrencyActivity.Text, intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                End If
            ElseIf frmWeldaLioMain.PanelExpenses.Visible = True Then
                intSearchCriteria = 0
                If frmWeldaLioMain.cBoxClientsListExpenses.Text <> "" Then
                    arrstrSearchedCriteris.SetValue("Client name: ", intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                    arrstrSearchedCriteris.SetValue(frmWeldaLioMain.cBoxClientsListExpenses.Text, intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                End If
                If frmWeldaLioMain.cBoxProjectsExpenses.Text <> "" Then
                    arrstrSearchedCriteris.SetValue("Project name: ", intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                    arrstrSearchedCriteris.SetValue(frmWeldaLioMain.cBoxProjectsExpenses.Text, intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                End If

                If frmWeldaLioMain.ComboBoxExpensesTypes.Text <> "" Then
                    arrstrSearchedCriteris.SetValue("Expenses description: ", intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                    arrstrSearchedCriteris.SetValue(frmWeldaLioMain.ComboBoxExpensesTypes.Text, intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                End If
                If frmWeldaLioMain.cBoxEmployeeExpenses.Text <> "" Then
                    arrstrSearchedCriteris.SetValue("Expenses made by: ", intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                    arrstrSearchedCriteris.SetValue(frmWeldaLioMain.cBoxEmployeeExpenses.Text, intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                End If
                arrstrSearchedCriteris.SetValue("Number of expenses: ", intSearchCriteria)
                intSearchCriteria = intSearchCriteria + 1
                arrstrSearchedCriteris.SetValue(frmWeldaLioMain.txtBoxNumberOfExpenses.Text, intSearchCriteria)
                intSearchCriteria = intSearchCriteria + 1
                ' As with activity billing, the total pair depends on the text box's visibility,
                ' and the currency label text follows after two spaces.
                If frmWeldaLioMain.txtBoxTotalExpenses.Visible = True Then
                    arrstrSearchedCriteris.SetValue("Total expenses: ", intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                    arrstrSearchedCriteris.SetValue(frmWeldaLioMain.txtBoxTotalExpenses.Text & "  " & frmWeldaLioMain.lblCurrencyExpenses.Text, intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                End If
            ElseIf frmWeldaLioMain.PanelProjects.Visible = True Then
                intSearchCriteria = 0
                If frmWeldaLioMain.cBoxClientsNameProjects.Text <> "" Then
                    arrstrSearchedCriteris.SetValue("Client name: ", intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                    arrstrSearchedCriteris.SetValue(frmWeldaLioMain.cBoxClientsNameProjects.Text, intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                End If
                ' The projects branch has no totals pair; after the three optional filters it
                ' always ends with the project count.
                If frmWeldaLioMain.cBoxProjectsStatusProjects.Text <> "" Then
                    arrstrSearchedCriteris.SetValue("Projects status: ", intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                    arrstrSearchedCriteris.SetValue(frmWeldaLioMain.cBoxProjectsStatusProjects.Text, intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                End If
                If frmWeldaLioMain.cBoxBillingProjects.Text <> "" Then
                    arrstrSearchedCriteris.SetValue("Projects billing type: ", intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                    arrstrSearchedCriteris.SetValue(frmWeldaLioMain.cBoxBillingProjects.Text, intSearchCriteria)
                    intSearchCriteria = intSearchCriteria + 1
                End If
                arrstrSearchedCriteris.SetValue("Number of projects: ", intSearchCriteria)
                intSearchCriteria = intSearchCriteria + 1
                arrstrSearchedCriteris.SetValue(frmWeldaLioMain.txtBoxNumberOfProjects.Text, intSearchCriteria)
                intSearchCriteria = intSearchCriteria + 1
            End If
            ' The array is copied to fourteen labels by position, so pairs appear in the order
            ' they were added, and slots after the last pair hold Nothing. An activity report with
            ' only a client filter puts the client in 0-1, task count and hours in 2-5, and
            ' billing in 6-7 when visible.
            Me.lblReportHeader3.Text = arrstrSearchedCriteris.GetValue(0)
            lblReportHeader4.Text = arrstrSearchedCriteris.GetValue(1)
            lblReportHeader5.Text = arrstrSearchedCriteris.GetValue(2)
            lblReportHeader6.Text = arrstrSearchedCriteris.GetValue(3)
            lblReportHeader7.Text = arrstrSearchedCriteris.GetValue(4)
            lblReportHeader8.Text = arrstrSearchedCriteris.GetValue(5)
            lblReportHeader9.Text = arrstrSearchedCriteris.GetValue(6)
            lblReportHeader10.Text = arrstrSearchedCriteris.GetValue(7)
            lblReportHeader11.Text = arrstrSearchedCriteris.GetValue(8)
            lblReportHeader12.Text = arrstrSearchedCriteris.GetValue(9)
            lblReportHeader13.Text = arrstrSearchedCriteris.GetValue(10)
            lblReportHeader14.Text = arrstrSearchedCriteris.GetValue(11)
            DbATLabel36.Text = arrstrSearchedCriteris.GetValue(12)
            DbATLabel37.Text = arrstrSearchedCriteris.GetValue(13)

            Dim arrIntBusinessInfo As Integer = 0

            ' Seventeen slots hold at most eight caption/value pairs (sixteen entries), and only
            ' indexes 0 to 15 are shown. A pair is added only when its value is non-empty and its
            ' flag is set. The fixed order here decides which label each entry lands in.
            Dim arrstrBusinessInfo(16) As String
            If frmMain.ObjectValue11 <> "" And frmMain.FlagValue13 = True Then

                ' The first pair uses an empty caption, so its value shows with no prefix but
                ' still takes two slots like the other pairs.
                arrstrBusinessInfo.SetValue("", arrIntBusinessInfo)
                arrIntBusinessInfo = arrIntBusinessInfo + 1
                arrstrBusinessInfo.SetValue(frmMain.ObjectValue11, arrIntBusinessInfo)
                arrIntBusinessInfo = arrIntBusinessInfo + 1
            End If
            If frmMain.ObjectValue12 <> "" And frmMain.FlagValue15 = True Then
                arrstrBusinessInfo.SetValue("Address:", arrIntBusinessInfo)
                arrIntBusinessInfo = arrIntBusinessInfo + 1
                arrstrBusinessInfo.SetValue(frmMain.ObjectValue12, arrIntBusinessInfo)
                arrIntBusinessInfo = arrIntBusinessInfo + 1
            End If
            If frmMain.ObjectValue18 <> "" And frmMain.FlagValue21 = True Then
                arrstrBusinessInfo.SetValue("Web site:", arrIntBusinessInfo)
                arrIntBusinessInfo = arrIntBusinessInfo + 1
                arrstrBusinessInfo.SetValue(frmMain.ObjectValue18, arrIntBusinessInfo)
                arrIntBusinessInfo = arrIntBusinessInfo + 1
            End If
            If frmMain.ObjectValue8 <> "" And frmMain.FlagValue14 = True Then
                arrstrBusinessInfo.SetValue("Contact Person", arrIntBusinessInfo)
                arrIntBusinessInfo = arrIntBusinessInfo + 1
                arrstrBusinessInfo.SetValue(frmMain.ObjectValue8, arrIntBusinessInfo)
                arrIntBusinessInfo = arrIntBusinessInfo + 1
            End If
            If frmMain.ObjectValue15 <> "" And frmMain.FlagValue18 = True Then
                arrstrBusinessInfo.SetValue("Email:", arrIntBusinessInfo)
                arrIntBusinessInfo = arrIntBusinessInfo + 1
                arrstrBusinessInfo.SetValue(frmMain.ObjectValue15, arrIntBusinessInfo)
                arrIntBusinessInfo = arrIntBusinessInfo + 1
            End If
            If frmMain.ObjectValue17 <> "" And frmMain.FlagValue19 = True Then
                arrstrBusinessInfo.SetValue("Cellular:", arrIntBusinessInfo)
                arrIntBusinessInfo = arrIntBusinessInfo + 1
                arrstrBusinessInfo.SetValue(frmMain.ObjectValue17, arrIntBusinessInfo)
                arrIntBusinessInfo = arrIntBusinessInfo + 1
            End If
            If frmMain.ObjectValue13 <> "" And frmMain.FlagValue16 = True Then
                arrstrBusinessInfo.SetValue("Tel.:", arrIntBusinessInfo)
                arrIntBusinessInfo = arrIntBusinessInfo + 1
                arrstrBusinessInfo.SetValue(frmMain.ObjectValue13, arrIntBusinessInfo)
                arrIntBusinessInfo = arrIntBusinessInfo + 1
            End If
            If frmMain.ObjectValue14 <> "" And frmMain.FlagValue17 = True Then
                arrstrBusinessInfo.SetValue("Fax:", arrIntBusinessInfo)
                arrIntBusinessInfo = arrIntBusinessInfo + 1
                arrstrBusinessInfo.SetValue(frmMain.ObjectValue14, arrIntBusinessInfo)
                arrIntBusinessInfo = arrIntBusinessInfo + 1
            End If
            ' This uses the same positional copy as the criteria labels. With only the first and
            ' email pairs enabled, slots 0-1 hold the first pair, 2-3 hold 'Email:' and its value,
            ' and the rest stay Nothing.
            lblBusinessTitle1.Text = arrstrBusinessInfo.GetValue(0)
            lblBusinessTitle2.Text = arrstrBusinessInfo.GetValue(1)
            lblBusinessTitle3.Text = arrstrBusinessInfo.GetValue(2)
            lblBusinessTitle4.Text = arrstrBusinessInfo.GetValue(3)
            lblBusinessTitle5.Text = arrstrBusinessInfo.GetValue(4)
            lblBusinessTitle6.Text = arrstrBusinessInfo.GetValue(5)
            lblBusinessTitle7.Text = arrstrBusinessInfo.GetValue(6)
            lblBusinessTitle8.Text = arrstrBusinessInfo.GetValue(7)
            lblBusinessTitle9.Text = arrstrBusinessInfo.GetValue(8)
            lblBusinessTitle10.Text = arrstrBusinessInfo.GetValue(9)
            lblBusinessTitle11.Text = arrstrBusinessInfo.GetValue(10)
            lblBusinessTitle12.Text = arrstrBusinessInfo.GetValue(11)
            DbATLabel2.Text = arrstrBusinessInfo.GetValue(12)
            DbATLabel3.Text = arrstrBusinessInfo.GetValue(13)
            DbATLabel4.Text = arrstrBusinessInfo.GetValue(14)
            DbATLabel5.Text = arrstrBusinessInfo.GetValue(15)

            'Page Header Report Information
            If frmWeldaLioMain.PanelActivity.Visible = True Then
                lblReportTypePageHeader.Text = "Activity Report"
            ElseIf frmWeldaLioMain.PanelExpenses.Visible = True Then
                lblReportTypePageHeader.Text = "Expenses Report"
            ElseIf frmWeldaLioMain.PanelProjects.Visible = True Then
                lblReportTypePageHeader.Text = "Projects List"
            End If
            ' strPeriod carries either the 'All dates' override or the from/to text from the first
            ' block, and is empty when no panel was visible.
            lblDatesPageHeader.Text = strPeriod
            If frmMain.FlagValue10 = True Then
                lblPrintDatePageHeader.Text = "Printed:  " & Now.Date
            Else : lblPrintDatePageHeader.Text = ""
            End If
            ' When FlagValue12 is off, the label keeps whatever text it had. The name comes from a
            ' label on frmBigPopUp, not from the main window.
            If frmMain.FlagValue12 = True Then
                lblContactPersonPageHeader.Text = "Printed By:  " & frmBigPopUp.lblEmployeeNameProjects.Text
            End If


            Dim objPageSettingsReportLandscape As PageSettings

            objPageSettingsReportLandscape = New PageSettings

            objPageSettingsReportLandscape.Orientation = PageOrientation.Landscape
            objPageSettingsReportLandscape.DefaultPaperSource = True

            '********************
            Dim intNumberOfDataGridColumns As Integer = 0
            ' The main window must fill GlobalNumberOfColumnsInDataGrid entries in its pixel-width
            ' and term lists before the report starts, since this method reads them by index and
            ' clears them at the end.
            intNumberOfDataGridColumns = frmWeldaLioMain.GlobalNumberOfColumnsInDataGrid
            Dim intTotalWidthOfColumns As Integer = 0
            Dim intColumnsIndex As Integer = 0

            ' All report column widths are scaled so that together they share this fixed total, in
            ' the report's own layout units.
            Dim singleTotalWidthOfDataReportColumns As Single = 9.68F

            ' The sum of the grid pixel widths is the denominator for the proportional scaling
            ' below.
            For intColumnsIndex = 0 To intNumberOfDataGridColumns - 1
                intTotalWidthOfColumns = intTotalWidthOfColumns + frmWeldaLioMain.GlobalDataGridColumnsWidthInPixels(intColumnsIndex)
            Next intColumnsIndex
            ' A last column titled 'Remarks' gets a fixed share of the total, chosen by column
            ' count, and the other columns split what is left. With zero columns the index here is
            ' -1 and throws, ending setup in the outer handler.
            If "Remarks" = frmWeldaLioMain.GlobalListOfTermsForDatabase(intNumberOfDataGridColumns - 1) Then

                Dim intWidthOfTheLastColumn As Integer = frmWeldaLioMain.GlobalDataGridColumnsWidthInPixels(intNumberOfDataGridColumns - 1)
                Dim intTotalWidthIncludingColumnForRemarks As Integer = intTotalWidthOfColumns - intWidthOfTheLastColumn
                Dim singleTotalWidthOfRemarksTitleColumn As Single = 0.0F
                ' The Remarks share is 15% above 8 columns, 25% for 7-8, 35% for 5-6 and 50% for
                ' 3-4. With 1 or 2 columns it stays 0 and the other columns take the whole width.
                ' For 7 columns, Remarks gets 0.25 * 9.68 = 2.42.
                If intNumberOfDataGridColumns > 8 Then
                    singleTotalWidthOfRemarksTitleColumn = 0.15 * singleTotalWidthOfDataReportColumns
                ElseIf intNumberOfDataGridColumns > 6 And intNumberOfDataGridColumns <= 8 Then
                    singleTotalWidthOfRemarksTitleColumn = 0.25 * singleTotalWidthOfDataReportColumns
                ElseIf intNumberOfDataGridColumns > 4 And intNumberOfDataGridColumns <= 6 Then
                    singleTotalWidthOfRemarksTitleColumn = 0.35 * singleTotalWidthOfDataReportColumns
                ElseIf intNumberOfDataGridColumns > 2 And intNumberOfDataGridColumns <= 4 Then
                    singleTotalWidthOfRemarksTitleColumn = 0.5 * singleTotalWidthOfDataReportColumns
                End If
                Dim singleWidthOfOtherColumnsWihoutRemarksInDataReport As Single = singleTotalWidthOfDataReportColumns - singleTotalWidthOfRemarksTitleColumn
                Dim intWidthOfColumnFromDBInPixels As Integer = 0
                Dim singleWidthOfColumn As Single = 0

                For intColumnsIndex = 0 To intNumberOfDataGridColumns - 2
                    intWidthOfColumnFromDBInPixels = frmWeldaLioMain.GlobalDataGridColumnsWidthInPixels(intColumnsIndex)
                    ' '/' on Integers yields a Double, so nothing is truncated. Example with 7
                    ' columns whose first six sum to 600 pixels: a 150-pixel column gets 150 / 600
                    ' * (9.68 - 2.42) = 1.815.
                    singleWidthOfColumn = intWidthOfColumnFromDBInPixels / intTotalWidthIncludingColumnForRemarks * singleWidthOfOtherColumnsWihoutRemarksInDataReport
                    clsWeldaLioUserInterface.ReportColumnWidths.Add(singleWidthOfColumn)
                Next intColumnsIndex
                ' The Remarks width is appended last so that list indexes still match grid column
                ' order.
                clsWeldaLioUserInterface.ReportColumnWidths.Add(singleTotalWidthOfRemarksTitleColumn)
            Else
                Dim intWidthOfColumnFromDataGridInPixels As Integer = 0
                Dim singleWidthOfColumn As Single = 0

                For intColumnsIndex = 0 To intNumberOfDataGridColumns - 1
                    intWidthOfColumnFromDataGridInPixels = frmWeldaLioMain.GlobalDataGridColumnsWidthInPixels(intColumnsIndex)
                    ' This is a plain proportional split. Grid widths of 100, 200 and 100 pixels
                    ' (total 400) give 2.42, 4.84 and 2.42, which sum back to 9.68.
                    singleWidthOfColumn = intWidthOfColumnFromDataGridInPixels / intTotalWidthOfColumns * singleTotalWidthOfDataReportColumns
                    clsWeldaLioUserInterface.ReportColumnWidths.Add(singleWidthOfColumn)
                Next intColumnsIndex
            End If
            Dim intCurrentColumnIndex As Integer = 0
            Dim intColumnsWidthIndex As Integer = 0
            ' Left offsets are running sums of the widths: column 0 starts at 0 and column i at
            ' the sum of widths 0 to i-1. Widths 2.42, 4.84 and 2.42 give lefts 0, 2.42 and 7.26.
            ' The last width is never summed because no column follows it.
            clsWeldaLioUserInterface.ReportColumnLefts.Add(0)

            For intColumnsWidthIndex = 0 To intNumberOfDataGridColumns - 2
                Dim singleTotalWidth As Single = 0.0F
                For intCurrentColumnIndex = 0 To intColumnsWidthIndex
                    singleTotalWidth = singleTotalWidth + clsWeldaLioUserInterface.ReportColumnWidths.Item(intCurrentColumnIndex)
                Next intCurrentColumnIndex
                clsWeldaLioUserInterface.ReportColumnLefts.Add(singleTotalWidth)
            Next intColumnsWidthIndex

            '*******************

            Dim sglSingleWidth As Single = 0
            Dim intColumnsLooper As Integer = 0
            ' Each title goes to two labels, one in DbATLabel6-18 and one in DbATLabel20-32, for
            ' up to thirteen columns. Titles past the thirteenth are not shown, and labels for
            ' absent columns keep their designed text.
            If frmWeldaLioMain.GlobalNumberOfColumnsInDataGrid > 0 Then
                DbATLabel6.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(0)
                DbATLabel20.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(0)
            End If
            If frmWeldaLioMain.GlobalNumberOfColumnsInDataGrid > 1 Then
                DbATLabel7.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(1)
                DbATLabel21.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(1)
            End If
            If frmWeldaLioMain.GlobalNumberOfColumnsInDataGrid > 2 Then
                DbATLabel8.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(2)
                DbATLabel22.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(2)
            End If
            If frmWeldaLioMain.GlobalNumberOfColumnsInDataGrid > 3 Then
                DbATLabel9.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(3)
                DbATLabel23.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(3)
            End If
            If frmWeldaLioMain.GlobalNumberOfColumnsInDataGrid > 4 Then
                DbATLabel10.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(4)
                DbATLabel24.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(4)
            End If
            If frmWeldaLioMain.GlobalNumberOfColumnsInDataGrid > 5 Then
                DbATLabel11.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(5)
                DbATLabel25.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(5)
            End If
            If frmWeldaLioMain.GlobalNumberOfColumnsInDataGrid > 6 Then
                DbATLabel12.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(6)
                DbATLabel26.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(6)
            End If
            If frmWeldaLioMain.GlobalNumberOfColumnsInDataGrid > 7 Then
                DbATLabel13.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(7)
                DbATLabel27.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(7)
            End If
            If frmWeldaLioMain.GlobalNumberOfColumnsInDataGrid > 8 Then
                DbATLabel14.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(8)
                DbATLabel28.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(8)
            End If
            If frmWeldaLioMain.GlobalNumberOfColumnsInDataGrid > 9 Then
                DbATLabel15.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(9)
                DbATLabel29.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(9)
            End If
            If frmWeldaLioMain.GlobalNumberOfColumnsInDataGrid > 10 Then
                DbATLabel16.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(10)
                DbATLabel30.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(10)
            End If
            If frmWeldaLioMain.GlobalNumberOfColumnsInDataGrid > 11 Then
                DbATLabel17.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(11)
                DbATLabel31.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(11)
            End If
            If frmWeldaLioMain.GlobalNumberOfColumnsInDataGrid > 12 Then
                DbATLabel18.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(12)
                DbATLabel32.Text = frmWeldaLioMain.GlobalListOfTermsForDatabase.Item(12)
            End If

            ' The shared lists are emptied only after both the width calculation and the title
            ' labels have read them, so the main window must fill them again before the next
            ' report. An exception earlier in this method skips these clears.
            frmWeldaLioMain.GlobalListOfTermsForDatabase.Clear()
            frmWeldaLioMain.GlobalDataGridColumnsWidthInPixels.Clear()
            frmWeldaLioMain.GlobalListOfSqlDbColumnDataFormats.Clear()

        Catch ex As Exception
            Dim messageText As String = "Error occurred during report creation (4353499)."
            Dim msgStyle As MsgBoxStyle = MsgBoxStyle.Exclamation
            Dim msgboxTitle As String = "Report Error"
            Dim msgResult As MsgBoxResult = MsgBox(messageText, msgStyle, msgboxTitle)
        End Try

    End Sub
    ''' <summary>
    ''' On each footer initialization, the label shows intPageNumber before the counter advances, so
    ''' numbering follows the order of initialization and starts from whatever value the field
    ''' holds. The total shows Document.MaxPages as it stands at that moment.
    ''' </summary>
    Private Sub DataReport1_InitializePageFooter(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Initialize
        lblPageNo.Text = String.Format("Page No.:  {0}", intPageNumber)
        intPageNumber += 1
        DbATLabel33.Text = "/  " & Me.Document.MaxPages
    End Sub
    ''' <summary>
    ''' boolDoNotPrintPage is a one-shot request. The next header initialization after it is set
    ''' hides that header and clears the flag, and every later one shows the header again.
    ''' </summary>
    Private Sub DataReport1_InitializePageHeader(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Initialize
        If boolDoNotPrintPage = True Then
            boolDoNotPrintPage = False
            Me.PageHeader.Visible = False
        Else
            Me.PageHeader.Visible = True
        End If
    End Sub
#End Region
End Class
