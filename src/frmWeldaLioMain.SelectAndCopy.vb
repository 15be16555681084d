Option Strict Off
Option Explicit On

Imports System
Imports dbAutoTrack.DataReports
Imports dbAutoTrack.DataReports.Viewer
Imports dbAutoTrack.DataReports.Design
Imports dbAutoTrack.DataReports.Export

Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

#Region "  Shortcuts Section  "


    ''' <summary>
    ''' Selects every cell of the grid that belongs to the view on screen, chosen by panel
    ''' visibility in a fixed order: activity with its tasks list, activity with the employees
    ''' monthly panel, expenses, then projects. Only the first matching branch runs; if no panel
    ''' matches, nothing happens.
    ''' </summary>
    Private Sub SelectAllItem_Click(ByVal a As Object, ByVal e As System.EventArgs)


        ' And does not short-circuit, so both visibility checks run every time. When the activity
        ' panel is visible but neither listed sub-panel is, the expenses and projects branches are
        ' still tested.
        If IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelTasksList(Me)) Then

            ' A failure while selecting is caught and reported with a message specific to this
            ' branch; the exception itself is neither shown nor rethrown.
            Try
                SelectAllGridCells(GetDataGridViewActivity(Me))
            Catch ex As Exception
                ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAzADIAMwAyADIAMwA4ACkALgA="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try


        ElseIf IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelEmployeesMonthlyActivity(Me)) Then

            Try
                SelectAllGridCells(GetDataGridViewEmployeesHours(Me))
            Catch ex As Exception
                ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADMAOAA3ADcAMwAyADEAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        ElseIf IsControlVisible(GetPanelExpenses(Me)) Then

            ' This branch does not check which expenses sub-panel is shown, so the expenses list
            ' grid is selected for any expenses view.
            Try
                SelectAllGridCells(GetDataGridViewExpenses(Me))
            Catch ex As Exception
                ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAxADIAOAA3ADEAMgAwADIAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        ElseIf IsControlVisible(GetPanelProjects(Me)) Then

            Try
                SelectAllGridCells(GetDataGridViewProjects(Me))
            Catch ex As Exception
                ShowMessageBox(NativeLoader.DecodeText(""), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Copies the selected cells of the visible view's grid to the clipboard. The grid is picked
    ''' through a panel-visibility chain like the one in SelectAllItem_Click, but with more activity
    ''' and expenses sub-panels. Each branch also requires its grid to have at least one row; an
    ''' empty grid makes its branch fail, and the later branches are then tested.
    ''' </summary>
    Private Sub CopyGridSelectionToClipboard(ByVal a As Object, ByVal e As System.EventArgs)

        ' Example: the activity panel and tasks list are visible but the activity grid has zero
        ' rows. This branch is skipped and the monthly and billing checks follow; if none passes,
        ' the method ends with no message.
        If IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelTasksList(Me)) And GetGridRowCount(GetDataGridViewActivity(Me)) > 0 Then

            ' EnableWithoutHeaderText makes the copied content carry cell values without column
            ' header text. In this branch the mode is set outside the Try, so an exception from it
            ' is not caught by this handler. In the branches below, both calls sit inside the Try.
            SetClipboardCopyMode(GetDataGridViewActivity(Me), DataGridViewClipboardCopyMode.EnableWithoutHeaderText)
            Try
                SetClipboardData(GetGridClipboardContent(GetDataGridViewActivity(Me)))
            Catch ex As Exception
                ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADkAOQAyADgAMwAyADEAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        ElseIf IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelEmployeesMonthlyActivity(Me)) And GetGridRowCount(GetDataGridViewEmployeesHours(Me)) > 0 Then

            ' From here on, setting the copy mode and writing the clipboard share one Try, so a
            ' failure in either call shows this branch's message.
            Try
                SetClipboardCopyMode(GetDataGridViewEmployeesHours(Me), DataGridViewClipboardCopyMode.EnableWithoutHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewEmployeesHours(Me)))
            Catch ex As Exception
                ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAzADQAOAA1ADUANQApAC4A"), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        ElseIf IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelProjectsMonthlyActivity(Me)) And GetGridRowCount(GetDataGridViewProjectsHours(Me)) > 0 Then

            Try
                SetClipboardCopyMode(GetDataGridViewProjectsHours(Me), DataGridViewClipboardCopyMode.EnableWithoutHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewProjectsHours(Me)))
            Catch ex As Exception
                ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAzADQAOAA1ADMANQA2ACkALgA="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        ElseIf IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelEmployeesMonthlyBilling(Me)) And GetGridRowCount(GetDataGridViewEmployeesBilling(Me)) > 0 Then

            Try
                SetClipboardCopyMode(GetDataGridViewEmployeesBilling(Me), DataGridViewClipboardCopyMode.EnableWithoutHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewEmployeesBilling(Me)))
            Catch ex As Exception
                ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAzADQAOAA4ADUANQA3ACkALgA="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        ElseIf IsControlVisible(GetPanelActivity(Me)) And IsControlVisible(GetPanelProjectsMonthlyBilling(Me)) And GetGridRowCount(GetDataGridViewProjectsBilling(Me)) > 0 Then

            Try
                SetClipboardCopyMode(GetDataGridViewProjectsBilling(Me), DataGridViewClipboardCopyMode.EnableWithoutHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewProjectsBilling(Me)))
            Catch ex As Exception
                ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAzADkANAA4ADUANQA4ACkALgA="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        ElseIf IsControlVisible(GetPanelExpenses(Me)) And IsControlVisible(GetPanelExpensesList(Me)) And GetGridRowCount(GetDataGridViewExpenses(Me)) > 0 Then

            ' Each expenses branch also requires a specific sub-panel. With neither the list, the
            ' employees monthly nor the projects monthly panel shown, no expenses grid is copied.
            Try
                SetClipboardCopyMode(GetDataGridViewExpenses(Me), DataGridViewClipboardCopyMode.EnableWithoutHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewExpenses(Me)))
            Catch ex As Exception
                ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADkAOAAzADIAOQAyADMAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        ElseIf IsControlVisible(GetPanelExpenses(Me)) And IsControlVisible(GetPanelEmployeesMonthlyExpenses(Me)) And GetGridRowCount(GetDataGridViewEmployeesExpenses(Me)) > 0 Then

            Try
                SetClipboardCopyMode(GetDataGridViewEmployeesExpenses(Me), DataGridViewClipboardCopyMode.EnableWithoutHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewEmployeesExpenses(Me)))
            Catch ex As Exception
                ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADkAOQA4ADMAOQAyADQAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        ElseIf IsControlVisible(GetPanelExpenses(Me)) And IsControlVisible(GetPanelProjectsMonthlyExpenses(Me)) And GetGridRowCount(GetDataGridViewProjectsExpenses(Me)) > 0 Then

            Try
                SetClipboardCopyMode(GetDataGridViewProjectsExpenses(Me), DataGridViewClipboardCopyMode.EnableWithoutHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewProjectsExpenses(Me)))
            Catch ex As Exception
                ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAAyADkAOAAxADMAOQAyADUAKQAuAA=="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        ElseIf IsControlVisible(GetPanelProjects(Me)) And GetGridRowCount(GetDataGridViewProjects(Me)) > 0 Then

            ' The projects view has a single grid, so only its panel and row count are checked.
            Try
                SetClipboardCopyMode(GetDataGridViewProjects(Me), DataGridViewClipboardCopyMode.EnableWithoutHeaderText)
                SetClipboardData(GetGridClipboardContent(GetDataGridViewProjects(Me)))
            Catch ex As Exception
                ShowMessageBox(NativeLoader.DecodeText("RQByAHIAbwByACAAKAA0ADcANQA3ADQANQA0ACkALgA="), NativeLoader.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        End If

    End Sub

#End Region

End Class
