Option Strict Off
Option Explicit On

' Shown when the computer resumes from sleep while a task runs: BuildTaskReport fills it with the
' task. No file of the first commit held this form; plain, with what the code uses.
Public Class frmPcResumedFromSleep
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTaskReport As System.Windows.Forms.Label
    Friend SleepTime As Date
    Friend ResumeTime As Date
    Friend ProjectId As String
    Friend TaskType As String
    Friend EmployeeId As String
    Friend Remark As String
    Friend Status As String
    Friend TaskId As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblTaskReport = New System.Windows.Forms.Label()
        Me.lblTaskReport.Name = "lblTaskReport"
        Me.lblTaskReport.SetBounds(12, 12, 300, 40)
        Me.Controls.Add(Me.lblTaskReport)
        Me.ClientSize = New System.Drawing.Size(330, 64)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmPcResumedFromSleep"
        Me.Text = "PcResumedFromSleep"
    End Sub

    ' Keeps the task that was running when the computer went to sleep and shows its type and times.
    Friend Sub BuildTaskReport(ByVal sleepTime As Date, ByVal projectId As String, ByVal taskType As String, ByVal resumeTime As Date, ByVal employeeId As String, ByVal remark As String, ByVal status As String, ByVal taskId As String)
        Me.SleepTime = sleepTime
        Me.ResumeTime = resumeTime
        Me.ProjectId = projectId
        Me.TaskType = taskType
        Me.EmployeeId = employeeId
        Me.Remark = remark
        Me.Status = status
        Me.TaskId = taskId
        Me.lblTaskReport.Text = taskType & vbCrLf & CStr(sleepTime) & " - " & CStr(resumeTime)
    End Sub

End Class
