#Region " Imports "

Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Security
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.net
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.CallType
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic.Strings
Imports Microsoft.VisualBasic.Interaction
Imports Microsoft.VisualBasic.Financial
Imports Microsoft.VisualBasic.Constants
Imports Microsoft.VisualBasic.ErrObject
Imports Microsoft.VisualBasic.FileIO
Imports MilaTra.WeldaLio
Imports dbAutoTrack.DataReports
Imports dbAutoTrack.DataReports.Export
Imports dbAutoTrack.DataReports.Viewer
Imports dbAutoTrack.DataReports.Design
Imports System.Runtime

#End Region


Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works out the expenses totals from the rows of the expenses grid, and handles the main
    ''' form's menu, toolbar and link clicks. CalculateExpensesTotals adds up the total-price cell
    ''' of each row while comparing each row's currency with the next one. When every pair of
    ''' neighbouring rows matches, the rounded sum and that currency go into the list, projects and
    ''' employees total fields; otherwise the list total is hidden and its label turns brown. Grids
    ''' with one or zero rows get a final label pass after the loop. The click handlers switch among
    ''' the activity, reports and expenses panels, or show other forms reached through GetMyForms.
    ''' </summary>
    Friend Sub CalculateExpensesTotals()

        Try

            ' Only the date part of each picker is kept, so a time of day set on either picker has
            ' no effect on these values.
            Dim dtExpensesFromDate As Date = GetPickerValue(GetDateTimePickerExpensesFrom(Me)).Date
            Dim dtExpensesToDate As Date = GetPickerValue(GetDateTimePickerExpensesTo(Me)).Date

            Dim strClientID As String = ""

            ' Each of the four filters takes the combo text only when the combo is non-empty and
            ' its checkbox is checked. An empty combo or an unchecked box gives the same fixed
            ' decoded text instead.
            If CompareStringsWithOption(GetComboText(GetCBoxClientsListExpenses(Me)), "", False) <> 0 And IsCheckBoxChecked(GetChkByClientExpenses(Me)) Then
                strClientID = CStr(GetComboText(GetCBoxClientsListExpenses(Me)))
            Else
                strClientID = StringDecoder.DecodeText("JQA=")
            End If

            Dim strProjectID As String = ""

            If CompareStringsWithOption(GetComboText(GetCBoxProjectsExpenses(Me)), "", False) <> 0 And IsCheckBoxChecked(GetChkByProjectsExpenses(Me)) Then
                strProjectID = CStr(GetComboText(GetCBoxProjectsExpenses(Me)))
            Else
                strProjectID = StringDecoder.DecodeText("JQA=")
            End If

            Dim strExpenseID As String = ""

            If CompareStringsWithOption(GetComboText(GetComboBoxExpensesTypes(Me)), "", False) <> 0 And IsCheckBoxChecked(GetChkByExpenseExpenses(Me)) Then
                strExpenseID = CStr(GetComboText(GetComboBoxExpensesTypes(Me)))
            Else
                strExpenseID = StringDecoder.DecodeText("JQA=")
            End If

            Dim strEmployeeID As String = ""

            If CompareStringsWithOption(GetComboText(GetCBoxEmployeeExpenses(Me)), "", False) <> 0 And IsCheckBoxChecked(GetChkByEmployeeExpenses(Me)) Then
                strEmployeeID = CStr(GetComboText(GetCBoxEmployeeExpenses(Me)))
            Else
                strEmployeeID = StringDecoder.DecodeText("JQA=")
            End If

            ' Starts True and is set False on the first currency mismatch or when a currency cell
            ' cannot be read. So True after the loop means every pair of neighbouring rows had the
            ' same code.
            Dim blnMultipleCurrencies As Boolean = True
            Dim strCurrentCode As String = ""
            Dim strNextCode As String = ""

            ' With no rows, the loop and all three total fields are skipped, and only the zero-row
            ' block further down sets the label.
            If GetGridRowCount(GetDataGridViewExpenses(Me)) > 0 Then


                Dim intLooper As Integer = 0
                Dim intCount As Integer = CountGridRows(GetGridRows(GetDataGridViewExpenses(Me)))
                Dim dblTotalExpensesForAllCurrencies As Double = 0

                ' Example: three rows priced 10, 20.5 and 4, all with code X, sum to 34.5. Both
                ' neighbour comparisons match, so the loop runs to the end and the flag stays
                ' True.
                For intLooper = 0 To intCount - 1

                    ' The sum only counts rows up to the one where a mismatch ends the loop. That
                    ' partial sum is never displayed, because the mismatch branch hides the list
                    ' total.
                    dblTotalExpensesForAllCurrencies += ConvertToSingle(GetCellValue(GetGridCellValue(GetDataGridViewExpenses(Me), TotalPriceExpenses2.Name, intLooper)))

                    ' This code is read for every row, so after a full loop it holds the last
                    ' row's code, which is the one shown beside the totals.
                    strCurrentCode = CStr(ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewExpenses(Me), CurrencyExpenses.Name, intLooper))))

                    ' The last row has no neighbour, so it is only summed and its code read above.
                    If intLooper < intCount - 1 Then

                        Try

                            strCurrentCode = CStr(ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewExpenses(Me), CurrencyExpenses.Name, intLooper))))
                            strNextCode = CStr(ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewExpenses(Me), CurrencyExpenses.Name, intLooper + 1))))

                            ' The empty Then branch means a match just moves on, and only a
                            ' difference ends the loop. Example: codes X, X, Y pass the first
                            ' comparison, fail at the second row and leave the flag False.
                            If strCurrentCode = strNextCode Then

                            Else
                                blnMultipleCurrencies = False
                                Exit For

                            End If

                        Catch ex As Exception

                            ' A failure reading either currency cell is handled as a missing
                            ' currency. The user is told, the repair object runs and the report is
                            ' redrawn through ShowExpensesReport. The method then returns without
                            ' touching any total field or reaching the one-row and zero-row
                            ' blocks.
                            MessageBox.Show(StringDecoder.DecodeText("UwBvAG0AZQAgAGUAeABwAGUAbgBzAGUAcwAgAGgAYQB2AGUAIABuAG8AIABhAHMAcwBvAGMAaQBhAHQAZQBkACAAYwB1AHIAcgBlAG4AYwB5ACAAKAA5ADEAMgAwADQANwApAC4ADQAKAFQAaQBtAGUARwB1AGEAcgBkACAAdwBpAGwAbAAgAGEAcwBzAG8AYwBpAGEAdABlACAAdABoAGUAIAByAGUAbABlAHYAYQBuAHQAIABwAHIAbwBqAGUAYwB0ACcAcwAgAGMAdQByAHIAZQBuAGMAeQAgAHQAbwAgAHQAaABvAHMAZQAgAGUAeABwAGUAbgBzAGUAcwAuAA0ACgANAAoAUwBvAG0AZQAgAHMAdABhAHQAaQBvAG4AcwAgAG8AbgAgAHQAaABlACAAbgBlAHQAdwBvAHIAawAgAHUAcwBlACAAYQBuACAAbwBsAGQAZQByACAAVABpAG0AZQBHAHUAYQByAGQAIAB2AGUAcgBzAGkAbwBuACAAYQBuAGQAIABzAGgAbwB1AGwAZAAgAGIAZQAgAHUAcABnAHIAYQBkAGUAZAAgACEA"), StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQAgAEMAdQByAHIAZQBuAGMAeQAgAEkAcwAgAE0AaQBzAHMAaQBuAGcA"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            Dim objFixMissingCurrencyInExpenses As New clsFixMissingCurrencyInExpenses
                            RunFixMissingCurrency(objFixMissingCurrencyInExpenses)

                            blnMultipleCurrencies = False
                            ShowExpensesReport(Me)

                            Exit Sub

                        End Try


                    End If

                Next

                ' Each of the three total boxes gets the same sum, passed through RoundValue with
                ' 2, and the last row's currency code. Each box's label text is reset and its
                ' colour set to black, so the list, projects and employees views agree after one
                ' pass.
                If blnMultipleCurrencies = True Then

                    SetTextBoxText(GetTxtBoxTotalExpenses(Me), DoubleToText(RoundValue(dblTotalExpensesForAllCurrencies, 2)))
                    SetControlVisible(GetTxtBoxTotalExpenses(Me), True)
                    SetControlText(GetLblCurrencyExpenses(Me), strCurrentCode)
                    SetControlVisible(GetLblCurrencyExpenses(Me), True)
                    SetControlText(GetLblTotalExpenses(Me), StringDecoder.DecodeText("VABvAHQAYQBsACAAZQB4AHAAZQBuAHMAZQBzADoA"))
                    SetControlForeColor(GetLblTotalExpenses(Me), GetBlackColor())
                    SetControlVisible(GetLblTotalExpenses(Me), True)

                    SetTextBoxText(GetTextBoxTotalExpensesProjects(Me), DoubleToText(RoundValue(dblTotalExpensesForAllCurrencies, 2)))
                    SetControlVisible(GetTextBoxTotalExpensesProjects(Me), True)
                    SetControlText(GetLabelCurrencyTotalExpensesProjects(Me), strCurrentCode)
                    SetControlVisible(GetLabelCurrencyTotalExpensesProjects(Me), True)
                    SetControlText(GetLabelTotalExpensesProjects(Me), StringDecoder.DecodeText("VABvAHQAYQBsACAAZQB4AHAAZQBuAHMAZQBzADoA"))
                    SetControlForeColor(GetLabelTotalExpensesProjects(Me), GetBlackColor())
                    SetControlVisible(GetLabelTotalExpensesProjects(Me), True)

                    SetTextBoxText(GetTextBoxTotalExpensesEmployees(Me), DoubleToText(RoundValue(dblTotalExpensesForAllCurrencies, 2)))
                    SetControlVisible(GetTextBoxTotalExpensesEmployees(Me), True)
                    SetControlText(GetLabelCurrencyTotalExpensesEmployees(Me), strCurrentCode)
                    SetControlVisible(GetLabelCurrencyTotalExpensesEmployees(Me), True)
                    SetControlText(GetLabelTotalExpensesEmployees(Me), StringDecoder.DecodeText("VABvAHQAYQBsACAAZQB4AHAAZQBuAHMAZQBzADoA"))
                    SetControlForeColor(GetLabelTotalExpensesEmployees(Me), GetBlackColor())
                    SetControlVisible(GetLabelTotalExpensesEmployees(Me), True)

                Else

                    ' Only the list total is hidden here. The projects and employees totals keep
                    ' whatever they last showed.
                    SetControlText(GetLblTotalExpenses(Me), StringDecoder.DecodeText("TgBPACAAVABPAFQAQQBMACAAIAAgACgAcwBlAGwAZQBjAHQAIABhACAAYwB1AHIAcgBlAG4AYwB5ACkA"))
                    SetControlForeColor(GetLblTotalExpenses(Me), GetBrownColor())
                    SetControlVisible(GetLblTotalExpenses(Me), True)
                    SetControlText(GetLblCurrencyExpenses(Me), "")
                    SetControlVisible(GetLblCurrencyExpenses(Me), False)
                    SetControlVisible(GetTxtBoxTotalExpenses(Me), False)

                End If


            End If


            ' This runs after the loop block, so a single row has already gone through the summing
            ' code with nothing to compare. Here only the label colour, text and currency are set
            ' again, and Exit Sub skips the zero-row check.
            If GetGridRowCount(GetDataGridViewExpenses(Me)) = 1 Then

                blnMultipleCurrencies = True

                strCurrentCode = CStr(ConvertToText(GetCellValue(GetGridCellValue(GetDataGridViewExpenses(Me), CurrencyExpenses.Name, 0))))

                SetControlForeColor(GetLblTotalExpenses(Me), GetBlackColor())
                SetControlText(GetLblTotalExpenses(Me), StringDecoder.DecodeText("VABvAHQAYQBsACAAZQB4AHAAZQBuAHMAZQBzADoA"))
                SetControlText(GetLblCurrencyExpenses(Me), strCurrentCode)

                Exit Sub

            End If


            ' With no rows there is no cell to read a code from, so the currency label falls back
            ' to the text of the currency combo. The total text box itself is left as it was.
            If GetGridRowCount(GetDataGridViewExpenses(Me)) = 0 Then

                blnMultipleCurrencies = True

                SetControlForeColor(GetLblTotalExpenses(Me), GetBlackColor())
                SetControlText(GetLblTotalExpenses(Me), StringDecoder.DecodeText("VABvAHQAYQBsACAAZQB4AHAAZQBuAHMAZQBzADoA"))
                SetControlVisible(GetLblTotalExpenses(Me), True)

                SetControlVisible(GetLblCurrencyExpenses(Me), True)
                SetControlText(GetLblCurrencyExpenses(Me), GetComboText(GetComboBoxCurrencyExpenses(Me)))

            End If


        Catch ex As Exception

            ' Any other exception in the method lands here with a message box. Fields that were
            ' already set before the failure keep their new values.
            MessageBox.Show(StringDecoder.DecodeText("RQByAHIAbwByACAAbwBjAGMAdQByAHIAZQBkACAAdwBoAGkAbABlACAAcwB1AG0AbQBpAG4AZwAgAGUAeABwAGUAbgBzAGUAcwAgACAAKAA4ADMAMgAyADQAOAAyACkA"), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub


    ''' <summary>
    ''' Hides all three main panels, the same result as the management toolbar button below.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        SetControlVisible(GetPanelActivity(Me), False)
        SetControlVisible(GetPanelReports(Me), False)
        SetControlVisible(GetPanelExpenses(Me), False)

    End Sub


    Friend Sub InitialiseExpenseMemo()


    End Sub


    Private Sub ReleaseResources()

    End Sub


    Private Sub OnFormLoadComplete(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Refreshes the tasks list through the form's table adapter and dataset once the load
        ' completes.
        UpdateTasksList(GetTasksListTableAdapter1(Me), GetWeldaLioDbDataSet(Me))

    End Sub


    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        CloseForm(Me)

    End Sub


    ''' <summary>
    ''' Each of these panel handlers sets all three panels, so no panel stays visible from an
    ''' earlier choice.
    ''' </summary>
    Private Sub ActivityViewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SetControlVisible(GetPanelActivity(Me), True)
        SetControlVisible(GetPanelReports(Me), False)
        SetControlVisible(GetPanelExpenses(Me), False)

    End Sub


    Private Sub ProjectsViewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SetControlVisible(GetPanelActivity(Me), False)
        SetControlVisible(GetPanelReports(Me), True)
        SetControlVisible(GetPanelExpenses(Me), False)

    End Sub


    Private Sub ToolStripButtonManagement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SetControlVisible(GetPanelActivity(Me), False)
        SetControlVisible(GetPanelReports(Me), False)
        SetControlVisible(GetPanelExpenses(Me), False)

    End Sub


    Private Sub OnExpensesItemClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SetControlVisible(GetPanelActivity(Me), False)
        SetControlVisible(GetPanelReports(Me), False)
        SetControlVisible(GetPanelExpenses(Me), True)

    End Sub


    Private Sub AutoRemarksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The data form is made visible only when it is hidden, and then it is asked to show a
        ' panel.
        If Not IsControlVisible(GetDataForm(GetMyForms())) Then
            SetControlVisible(GetDataForm(GetMyForms()), True)
        End If

        ShowDataPanel(GetDataForm(GetMyForms()), StringDecoder.DecodeText(""))

    End Sub


    Private Sub NewProjectItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' IsActive is set on the project form before it is made visible, so the flag is already in
        ' place when the form appears.
        CType(GetProjectForm(GetMyForms()), frmProject).IsActive = True
        SetControlVisible(GetProjectForm(GetMyForms()), True)

    End Sub


    Private Sub SettingsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SetControlVisible(GetApplicationSettingsForm(GetMyForms()), True)

    End Sub


    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SetControlVisible(GetAboutForm(GetMyForms()), True)

    End Sub


    Private Sub NewAwayTaskItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Tab 1 is selected before the form is shown, and the restore handler below does the same
        ' with tab 0. Setting TopMost to True and straight back to False raises the window above
        ' others once without keeping it always on top.
        SelectTabPage(GetTabControl(GetBigPopUpForm(GetMyForms())), 1)
        SetControlVisible(GetBigPopUpForm(GetMyForms()), True)
        SetWindowState(GetBigPopUpForm(GetMyForms()), System.Windows.Forms.FormWindowState.Normal)
        SetTopMost(GetBigPopUpForm(GetMyForms()), True)
        SetTopMost(GetBigPopUpForm(GetMyForms()), False)

    End Sub


    Private Sub OnRestoreWindowClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SelectTabPage(GetTabControl(GetBigPopUpForm(GetMyForms())), 0)
        SetControlVisible(GetBigPopUpForm(GetMyForms()), True)
        SetWindowState(GetBigPopUpForm(GetMyForms()), System.Windows.Forms.FormWindowState.Normal)
        SetTopMost(GetBigPopUpForm(GetMyForms()), True)
        SetTopMost(GetBigPopUpForm(GetMyForms()), False)

    End Sub


    Private Sub PrivateTasksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The loading form is shown, raised and repainted before the data form opens, so its
        ' message is drawn while the data panel loads.
        SetControlText(GetMessageLabel(GetLoadingDataForm(GetMyForms())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), False)
        RefreshControlView(GetLoadingDataForm(GetMyForms()))

        SetControlVisible(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), True)
        ' The tasks-types panel is hidden for this panel. The public tasks handler does not hide
        ' it, so there it stays as it was.
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetMyForms())), False)
        ShowDataPanel(GetDataForm(GetMyForms()), StringDecoder.DecodeText("UABhAG4AZQBsAEMAbABpAGUAbgB0AHMA"))

    End Sub


    Private Sub PublicTasksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Same loading sequence as the private tasks handler, but without hiding the tasks-types
        ' panel.
        SetControlText(GetMessageLabel(GetLoadingDataForm(GetMyForms())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), False)
        RefreshControlView(GetLoadingDataForm(GetMyForms()))

        SetControlVisible(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), True)
        ShowDataPanel(GetDataForm(GetMyForms()), StringDecoder.DecodeText(""))

    End Sub


    ''' <summary>
    ''' Same loading sequence as the private tasks handler, with a different panel name passed to
    ''' ShowDataPanel.
    ''' </summary>
    Private Sub CurrenciesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SetControlText(GetMessageLabel(GetLoadingDataForm(GetMyForms())), StringDecoder.DecodeText("TABvAGEAZABpAG4AZwAsACAAcABsAGUAYQBzAGUAIAB3AGEAaQB0AC4ALgAuAA=="))
        SetControlVisible(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), True)
        SetTopMost(GetLoadingDataForm(GetMyForms()), False)
        RefreshControlView(GetLoadingDataForm(GetMyForms()))

        SetControlVisible(GetDataForm(GetMyForms()), True)
        SetTopMost(GetDataForm(GetMyForms()), True)
        SetControlVisible(GetTasksTypesPanel(GetDataForm(GetMyForms())), False)
        ShowDataPanel(GetDataForm(GetMyForms()), StringDecoder.DecodeText("UABhAG4AZQBsAEQAZQBmAGEAdQBsAHQAVABhAHMAawBzAA=="))

    End Sub

End Class
