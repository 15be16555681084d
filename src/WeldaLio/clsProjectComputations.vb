Option Strict Off
Option Explicit On

Namespace WeldaLio
    ''' <summary>
    ''' Recomputes a project's total hours from its tasks and stores them in the Projects table.
    ''' </summary>
    Public Class clsProjectComputations

        ''' <summary>
        ''' Returns False when the project is missing, or when it asks for an alert and its hours now
        ''' exceed the estimation.
        ''' </summary>
        Public Function ValidateProject(ByVal projectId As String) As Boolean
            ' Both whole tables are loaded into a fresh data set, so the lookup and the task sum
            ' below work on an in-memory copy of every project and every task.
            Dim dataSet As New WeldaLioDbDataSet
            Dim projectsAdapter As New WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter
            Dim tasksListAdapter As New WeldaLioDbDataSetTableAdapters.TasksListTableAdapter
            projectsAdapter.Fill(dataSet.Projects)
            tasksListAdapter.Fill(dataSet.TasksList)

            ' Find matches the Projects table's primary key. With no matching row, the method
            ' returns False and nothing is written.
            Dim project As DataRow = dataSet.Projects.Rows.Find(projectId)
            If project Is Nothing Then
                Return False
            End If

            Dim minutes As Double = 0
            ' Only tasks with this project's id and a non-null end count. For example, a task from
            ' 9:00 to 11:30 with a TaskDuration of 30 adds 150 − 30 = 120 minutes.
            For Each task As DataRow In dataSet.TasksList.Rows
                If CStr(task(StringDecoder.DecodeText("UAByAG8AagBlAGMAdABJAEQA"))) = projectId And Not IsDBNull(task(StringDecoder.DecodeText("RQBuAGQAVABpAG0AZQA="))) Then
                    minutes += (CDate(task(StringDecoder.DecodeText("RQBuAGQAVABpAG0AZQA="))) - CDate(task(StringDecoder.DecodeText("UwB0AGEAcgB0AFQAaQBtAGUA")))).TotalMinutes
                    If Not IsDBNull(task(NativeLoader.DecodeText("TaskDuration"))) Then
                        minutes -= CInt(task(NativeLoader.DecodeText("TaskDuration")))
                    End If
                End If
            Next
            project(dataSet.Projects.TotalHoursColumn) = CSng(minutes / 60)
            ' The new total is saved before the alert check, so it is stored even when False is
            ' returned.
            projectsAdapter.Update(dataSet.Projects)

            ' Alerts only when both the flag and the estimation are set. For example, 150 minutes
            ' is 2.5 hours, which exceeds an estimation of 2.
            If Not IsDBNull(project(dataSet.Projects.AlertIfExceedsTimeColumn)) AndAlso CBool(project(dataSet.Projects.AlertIfExceedsTimeColumn)) _
                AndAlso Not IsDBNull(project(dataSet.Projects.EstimationColumn)) AndAlso minutes / 60 > CSng(project(dataSet.Projects.EstimationColumn)) Then
                Return False
            End If
            Return True
        End Function

    End Class
End Namespace
