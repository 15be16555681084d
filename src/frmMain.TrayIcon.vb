Option Strict Off
Option Explicit On
Imports System.IO
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When False, the opacity timer jumps straight to full opacity on its first tick instead of
    ''' fading in steps.
    ''' </summary>
    Friend FadeEnabled As Boolean

    ''' <summary>
    ''' Reads a file under the application folder into one string, then takes 19 characters at
    ''' offset 431 as a marker. The marker result and fileExists choose between ending the program,
    ''' writing a new file, and checking the stored timestamp's age. Failures start the end-program
    ''' timer and show the Element form rather than throwing.
    ''' </summary>
    Private Sub CheckLicenseIntegrity()
        Dim fileContent As String
        Dim fileExists As Boolean
        Dim keyText As String
        Dim lineCount As Integer
        Dim lineText As String
        Dim reader As StreamReader
        Dim index As Integer
        Dim newContent As String
        Dim randomText As String
        Dim writer As StreamWriter
        Dim ticksNow As Long
        Dim checkLineCount As Integer
        Dim checkLineText As String
        Dim checkContent As String
        Dim storedTicks As Long
        Dim userChar1 As String
        Dim userChar2 As String
        Dim msgTitle As String
        Dim msgStyle As MsgBoxStyle
        Dim msgString As String
        Dim msgReturn As MsgBoxResult
        Dim errTitle As String
        Dim errStyle As MsgBoxStyle
        Dim errString As String
        Dim errReturn As MsgBoxResult
        Dim currentTime As Date
        Dim appDirectory As String
        Dim checkReader As StreamReader

        fileContent = ""

        Try
            appDirectory = GetAssemblyDirectory(GetApplicationInfo(GetPrimaryValue()))
            ' If opening or reading fails, the end-program timer starts but the method carries on
            ' with whatever fileContent already holds.
            reader = New StreamReader(CStr(ConcatText(appDirectory, StringDecoder.DecodeText(""))))
            lineCount = 0
            lineText = ""

            Do
                lineText = ReadLineFromReader(reader)
                ' Each line is appended before the Nothing test, and no line breaks are added. The
                ' offsets 431 and 312 used below therefore count across the joined lines.
                fileContent = ConcatText(fileContent, lineText)
                If lineText Is Nothing Then Exit Do
                lineCount = lineCount + 1
            Loop

            CloseReader(reader)
        Catch ex As Exception
            StartTimer(GetTimerEndProgram(Me))
            SetControlVisible(GetRecordSourceElement(GetTertiarySharedValue()), True)
        End Try

        fileExists = FileExistsAt(GetAssemblyDirectory(GetApplicationInfo(GetPrimaryValue())))
        ' The 19-character slice at offset 431 is compared three times below against the same
        ' decoded marker.
        keyText = GetSubstring(fileContent, 431, 19)

        ' Marker matched and the file exists: the end-program timer starts. Because the third test
        ' also passes when fileExists is True, the age check runs as well.
        If CompareTextValues(keyText, StringDecoder.DecodeText("RABRADMAVwA5ADAAUgAzADIAOQAzADQASABPAEkAVwBFAEgAUgA="), False) = 0 And fileExists Then
            StartTimer(GetTimerEndProgram(Me))
            SetControlVisible(GetRecordSourceElement(GetTertiarySharedValue()), True)
        End If

        ' Marker matched and the file is absent: new filler is generated. The loop runs 983 times
        ' (0 to 982), each time appending the rounded product of GetRandomValue() and 1000 as
        ' text, so the total length varies from run to run.
        If CompareTextValues(keyText, StringDecoder.DecodeText("RABRADMAVwA5ADAAUgAzADIAOQAzADQASABPAEkAVwBFAEgAUgA="), False) = 0 And Not fileExists Then
            index = 0
            randomText = ""
            For index = 0 To 982
                randomText = ConcatText(randomText, ConvertIntToText(CInt(RoundValue(GetRandomValue() * 1000.0F))))
            Next index

            newContent = ""
            currentTime = GetCurrentDateTime()
            ticksNow = currentTime.Ticks
            ' The current tick count is inserted at offset 312, the same place the check branch
            ' later reads 18 characters from. Present-day DateTime tick counts have 18 digits.
            newContent = InsertText(randomText, 312, ConvertLongToText(ticksNow))

            writer = New StreamWriter(CStr(ConcatText(GetAssemblyDirectory(GetApplicationInfo(GetPrimaryValue())), StringDecoder.DecodeText(""))))
            WriteTextToWriter(writer, newContent)
            CloseWriter(writer)

            ' One file under the application folder is copied to a second path under the same
            ' folder.
            CopyFileTo(ConcatText(GetAssemblyDirectory(GetApplicationInfo(GetPrimaryValue())), StringDecoder.DecodeText("XABJAGMAbwBuAHMAXABTAHQAYQByAEEAcgBtADAALgBpAGMAbwA=")), ConcatText(GetAssemblyDirectory(GetApplicationInfo(GetPrimaryValue())), StringDecoder.DecodeText("XABJAGMAbwBuAHMAXABTAHQAYQByAEEAcgBtADUALgBpAGMAbwA=")))
        End If

        ' Runs when the marker did not match or the file exists, so the first branch above also
        ' falls through into this check.
        If CompareTextValues(keyText, StringDecoder.DecodeText("RABRADMAVwA5ADAAUgAzADIAOQAzADQASABPAEkAVwBFAEgAUgA="), False) <> 0 Or fileExists Then
            Try
                checkReader = New StreamReader(CStr(ConcatText(GetAssemblyDirectory(GetApplicationInfo(GetPrimaryValue())), StringDecoder.DecodeText(""))))
                checkLineCount = 0
                checkLineText = StringDecoder.DecodeText("MAA=")
                checkContent = ""

                Do
                    checkLineText = ReadLineFromReader(checkReader)
                    checkContent = ConcatText(checkContent, checkLineText)
                    If checkLineText Is Nothing Then Exit Do
                    checkLineCount = checkLineCount + 1
                Loop

                CloseReader(checkReader)

                ' Reads back the 18 characters stored at offset 312 and parses them as ticks.
                storedTicks = ParseLong(GetSubstring(checkContent, 312, 18))
                currentTime = GetCurrentDateTime()

                ' 64800000000000 ticks is 6,480,000 seconds (10,000,000 ticks per second), which
                ' is 75 days. Only a timestamp older than that leads on to the name comparison.
                If currentTime.Ticks - storedTicks > 64800000000000L Then
                    userChar1 = GetSubstring(ObjectValue9, 4, 1)
                    userChar2 = GetSubstring(ObjectValue9, 9, 1)

                    ' Characters 4 and 9 of ObjectValue9 must equal the first two characters of
                    ' the computer name. A mismatch on either ends the program and shows the
                    ' message.
                    If CompareTextValues(userChar1, GetSubstring(GetComputerName(GetSecondarySharedValue()), 0, 1), False) <> 0 Or CompareTextValues(userChar2, GetSubstring(GetComputerName(GetSecondarySharedValue()), 1, 1), False) <> 0 Then
                        StartTimer(GetTimerEndProgram(Me))
                        SetControlVisible(GetRecordSourceElement(GetTertiarySharedValue()), True)
                        msgTitle = StringDecoder.DecodeText("TABpAGMAZQBuAHMAZQAgAGMAaABlAGMAawAgAGYAYQBpAGwAZQBkAC4AIABUAGkAbQBlAEcAdQBhAHIAZAAgAHcAaQBsAGwAIABuAG8AdwAgAGMAbABvAHMAZQAuACAAKAA4ADIAMQAzADgAMwAyACkA")
                        msgStyle = MsgBoxStyle.Exclamation
                        msgString = StringDecoder.DecodeText("")

                        msgReturn = ShowMsgBox(msgTitle, msgStyle, msgString)
                    End If
                End If

            Catch ex As Exception
                ' Any exception while reading, parsing or comparing ends up here. It is handled
                ' the same way as a failed comparison, with a different message text.
                StartTimer(GetTimerEndProgram(Me))
                SetControlVisible(GetRecordSourceElement(GetTertiarySharedValue()), True)
                errTitle = StringDecoder.DecodeText("TABpAGMAZQBuAHMAZQAgAGMAaABlAGMAawAgAGYAYQBpAGwAZQBkAC4AIABUAGkAbQBlAEcAdQBhAHIAZAAgAHcAaQBsAGwAIABuAG8AdwAgAGMAbABvAHMAZQAuACAAKAA4ADIAMgAzADgAMwAxACkA")
                errStyle = MsgBoxStyle.Exclamation
                errString = StringDecoder.DecodeText("")

                errReturn = ShowMsgBox(errTitle, errStyle, errString)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' A left click fades in the Details popup, starting at opacity 0 and driven by
    ''' TimerOpacityBigPopup. A right click shows or hides tray menu items according to the role
    ''' text held in ObjectValue3.
    ''' </summary>
    Private Sub NotifyIcon_MouseAction(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim BigPopUp As frmBigPopUp

        If GetMouseButton(e) = System.Windows.Forms.MouseButtons.Left Then
            BigPopUp = CType(GetRecordSourceDetails(GetTertiarySharedValue()), frmBigPopUp)
            SetFormOpacity(BigPopUp, 0.0)
            SetControlVisible(BigPopUp, True)
            SetFormWindowState(BigPopUp, System.Windows.Forms.FormWindowState.Normal)
            SetFormTopMost(BigPopUp, True)
            SetFormTopMost(BigPopUp, False)
            SetControlEnabled(BigPopUp, True)
            ' Only the local reference is cleared. The popup form itself is still reachable
            ' through the shared value.
            BigPopUp = Nothing
            StartTimer(GetTimerOpacityBigPopup(Me))

            ' The switch-task form is restored and raised only while it is enabled.
            If IsControlEnabled(GetSwitchTaskForm(GetTertiarySharedValue())) Then
                SetFormWindowState(GetSwitchTaskForm(GetTertiarySharedValue()), System.Windows.Forms.FormWindowState.Normal)
                SetFormTopMost(GetSwitchTaskForm(GetTertiarySharedValue()), True)
                SetFormTopMost(GetSwitchTaskForm(GetTertiarySharedValue()), False)
            End If
        End If

        If GetMouseButton(e) = System.Windows.Forms.MouseButtons.Right Then
            ' The first two roles show the same items, except that the employees item is hidden
            ' for the second. The third hides these items and the separators. A value matching
            ' none of the three leaves the menu as it was.
            If CompareTextValues(ObjectValue3, StringDecoder.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA="), False) = 0 Then
                SetToolStripItemVisible(GetToolStripMenuItemProjects(Me), True)
                SetToolStripItemVisible(GetToolStripSeparator3(Me), True)
                SetToolStripItemVisible(GetToolStripMenuItemNewProject(Me), True)
                SetToolStripItemVisible(GetToolStripSeparator4(Me), True)
                SetToolStripItemVisible(GetToolStripMenuItemPrivateTasks(Me), True)
                SetToolStripItemVisible(GetToolStripMenuItemPublicTasks(Me), True)
                SetToolStripItemVisible(GetToolStripMenuItemAutoRemarks(Me), True)
                SetToolStripItemVisible(GetToolStripMenuItemCurrencies(Me), True)
                SetToolStripItemVisible(GetToolStripMenuItemClients(Me), True)
                SetToolStripItemVisible(GetToolStripMenuItemEmployees(Me), True)
                SetToolStripItemVisible(GetToolStripMenuItemExpensesTypes(Me), True)
            ElseIf CompareTextValues(ObjectValue3, StringDecoder.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA"), False) = 0 Then
                SetToolStripItemVisible(GetToolStripMenuItemProjects(Me), True)
                SetToolStripItemVisible(GetToolStripSeparator3(Me), True)
                SetToolStripItemVisible(GetToolStripMenuItemNewProject(Me), True)
                SetToolStripItemVisible(GetToolStripSeparator4(Me), True)
                SetToolStripItemVisible(GetToolStripMenuItemPrivateTasks(Me), True)
                SetToolStripItemVisible(GetToolStripMenuItemPublicTasks(Me), True)
                SetToolStripItemVisible(GetToolStripMenuItemAutoRemarks(Me), True)
                SetToolStripItemVisible(GetToolStripMenuItemCurrencies(Me), True)
                SetToolStripItemVisible(GetToolStripMenuItemClients(Me), True)
                SetToolStripItemVisible(GetToolStripMenuItemEmployees(Me), False)
                SetToolStripItemVisible(GetToolStripMenuItemExpensesTypes(Me), True)
            ElseIf CompareTextValues(ObjectValue3, StringDecoder.DecodeText(""), False) = 0 Then
                SetToolStripItemVisible(GetToolStripMenuItemProjects(Me), False)
                SetToolStripItemVisible(GetToolStripMenuItemNewProject(Me), False)
                SetToolStripItemVisible(GetToolStripSeparator3(Me), False)
                SetToolStripItemVisible(GetToolStripSeparator4(Me), False)
                SetToolStripItemVisible(GetToolStripMenuItemPrivateTasks(Me), False)
                SetToolStripItemVisible(GetToolStripMenuItemPublicTasks(Me), False)
                SetToolStripItemVisible(GetToolStripMenuItemAutoRemarks(Me), False)
                SetToolStripItemVisible(GetToolStripMenuItemCurrencies(Me), False)
                SetToolStripItemVisible(GetToolStripMenuItemClients(Me), False)
                SetToolStripItemVisible(GetToolStripMenuItemEmployees(Me), False)
                SetToolStripItemVisible(GetToolStripMenuItemExpensesTypes(Me), False)
                SetToolStripItemVisible(GetToolStripSeparator3(Me), False)
                SetToolStripItemVisible(GetToolStripSeparator1(Me), False)
                SetToolStripItemVisible(GetToolStripSeparator2(Me), False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Disposing NotifyIcon1 removes the icon from the notification area.
    ''' </summary>
    Private Sub DisposeNotifyIcon_Handler(ByVal sender As Object, ByVal e As System.EventArgs)
        DisposeComponent(GetNotifyIcon1(Me))
    End Sub

    ''' <summary>
    ''' The order is: the popup is closed and disposed, then the tray icon is disposed, and only
    ''' then does the application end.
    ''' </summary>
    Private Sub CloseAllAndExit_Handler(ByVal sender As Object, ByVal e As System.EventArgs)
        CloseForm(GetRecordSourceDetails(GetTertiarySharedValue()))
        DisposeComponent(GetRecordSourceDetails(GetTertiarySharedValue()))
        DisposeComponent(GetNotifyIcon1(Me))
        EndApplication()
    End Sub

    ''' <summary>
    ''' Each tick draws the popup at _fadeOpacity and then adds 0.1, so the fade climbs in steps of
    ''' 0.1 until the drawn value reaches at least 1.0. At that point the timer stops and the value
    ''' resets to 0.0, then becomes 0.1, so the next fade's first tick starts at 0.1.
    ''' </summary>
    Private Sub TimerOpacityBigPopup_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not FadeEnabled Then
            ' With fading off, the first tick draws full opacity and stops the timer immediately.
            _fadeOpacity = 1.0
        End If

        SetFormOpacity(GetRecordSourceDetails(GetTertiarySharedValue()), _fadeOpacity)

        If _fadeOpacity >= 1.0 Then
            StopTimer(GetTimerOpacityBigPopup(Me))
            SetTimerEnabled(GetTimerOpacityBigPopup(Me), False)
            _fadeOpacity = 0.0
        End If

        _fadeOpacity = _fadeOpacity + 0.1
    End Sub

    ''' <summary>
    ''' Hides the main window once and stops its own timer, so the hide does not repeat on later
    ''' ticks.
    ''' </summary>
    Private Sub TimerHideMainWindow_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        HideControl(Me)
        StopTimer(GetTimerHideMainWindow(Me))
    End Sub
End Class
