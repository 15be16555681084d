Partial Public Class frmMain
    Inherits Form

    'Notebook section

    Private Sub HandleFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        'process the license information
        Dim objFunctions As WeldaLio.IOfunctions
        ' Receives the array from GetFunctionsResult. Its length (1, 2 or 5) decides which of
        ' ActivationCode, ObjectValue9 and IntValue2 get filled below.
        Dim thestringarray As Array
        ' These are the slices taken from elements 1 to 4 of the array, starting at character
        ' offset 2: two characters from each of the first three elements and three characters from
        ' the fourth.
        Dim part1, part2, part3, part4 As String
        Dim aCodeValidator As ValidateActivationCode
        Dim ValidateReturnValue As Boolean
        Dim LicText As String
        Dim Myres As MsgBoxResult
        Dim LicBtns As MsgBoxStyle
        Dim LicTitle As String
        Dim Myres2 As MsgBoxResult
        Dim LicText2 As String
        Dim LicBtns2 As MsgBoxStyle
        Dim LicTitle2 As String

        Dim Myres3 As MsgBoxResult
        Dim LicText3 As String
        Dim LicBtns3 As MsgBoxStyle
        Dim LicTitle3 As String

        Dim Myres4 As MsgBoxResult
        Dim LicText4 As String
        Dim LicBtns4 As MsgBoxStyle
        Dim LicTitle4 As String

        ' The form is made invisible, fully transparent and hidden before any licence work starts.
        ' Nothing is on screen if a later step starts the end-program timer or ends the
        ' application.
        Call SetControlVisible(Me, False)
        Call SetFormOpacity(Me, 0)
        Call HideControl(Me)

        Try

            objFunctions = New WeldaLio.IOfunctions
            Call RunFunctionsStart(objFunctions)
            Call InvokeFormInit(Me)

            ' IntValue2 gets a default that depends only on whether Edition is empty: 1421 when it
            ' is, 512 otherwise. The five-element branch below can overwrite it with a checked
            ' value or with 0.
            If CStr(Me.Edition) = "" Then
                Me.IntValue2 = 1421
            Else
                Me.IntValue2 = 512
            End If

            Try
                thestringarray = GetFunctionsResult(objFunctions)
                ' An empty array skips every assignment and the refresh call, so ActivationCode
                ' keeps whatever value it had before this handler ran.
                If thestringarray.Length <> 0 Then
                    If thestringarray.Length = 5 Then
                        Me.ActivationCode = thestringarray.GetValue(0).ToString
                        ' Each Substring(2, n) needs its element to hold at least 2 + n
                        ' characters. A shorter element throws and lands in the Catch below, which
                        ' only shows a message, so IntValue2 keeps the default set above.
                        part1 = thestringarray.GetValue(1).ToString.Substring(2, 2)
                        part2 = thestringarray.GetValue(2).ToString.Substring(2, 2)
                        part3 = thestringarray.GetValue(3).ToString.Substring(2, 2)
                        part4 = thestringarray.GetValue(4).ToString.Substring(2, 3)
                        Try
                            ' part3 and part4 are joined into one number and part1 and part2 into
                            ' another, and the pair is accepted only when the two sum to 21876.
                            ' Example: part1 "14", part2 "21", part3 "20", part4 "455" gives 21876
                            ' - 20455 = 1421, so IntValue2 becomes 1421. A mismatch or any
                            ' non-numeric part sets 0.
                            If (21876 - CInt(part3 & part4)) = CInt(part1 & part2) Then
                                Me.IntValue2 = CInt(part1 & part2)
                            Else
                                Me.IntValue2 = 0
                            End If
                        Catch exp As Exception
                            Me.IntValue2 = 0
                        End Try

                    ElseIf thestringarray.Length = 2 Then
                        ' A two-element array carries the activation code plus a second value kept
                        ' in ObjectValue9. CheckLicenseIntegrity later compares characters 4 and 9
                        ' of that value with the computer name.
                        Me.ActivationCode = thestringarray.GetValue(0).ToString
                        Me.ObjectValue9 = thestringarray.GetValue(1).ToString
                    ElseIf thestringarray.Length = 1 Then
                        Me.ActivationCode = thestringarray.GetValue(0).ToString
                    End If
                    'Call the license control
                    Dim MyControlThread As New WeldaLio.IOfunctions
                    ' This runs for any non-empty array, including lengths other than 1, 2 or 5,
                    ' which set no fields above.
                    Call RunFunctionsRefresh(MyControlThread)
                End If

            Catch exp As Exception
                MessageBox.Show(StringDecoder.DecodeText("RQByAHIAbwByACAAbABvAGEAZABpAG4AZwAgAFQAaQBtAGUARwB1AGEAcgBkACAAYwBvAGQAZQBzACAAKAAyADkAOQAzADIAMgApAA=="), StringDecoder.DecodeText("QwBvAGQAZQBzACAARQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

            ' With an empty Edition, the application-domain data slot is first set from CachedCode
            ' and then replaced by the application folder when FlagValue7 is set. The ElseIf below
            ' is reached only for a non-empty Edition that matches the second decoded text.
            If CStr(Me.Edition) = "" Then
                AppDomain.CurrentDomain.SetData(StringDecoder.DecodeText("RABhAHQAYQBEAGkAcgBlAGMAdABvAHIAeQA="), Me.CachedCode)
                If Me.FlagValue7 = True Then   'users databases have moved to notebook
                    AppDomain.CurrentDomain.SetData(StringDecoder.DecodeText("RABhAHQAYQBEAGkAcgBlAGMAdABvAHIAeQA="), My.Application.Info.DirectoryPath)
                    ' CachedCode is updated together with the domain data, so both hold the same
                    ' folder afterwards.
                    Me.CachedCode = My.Application.Info.DirectoryPath
                End If

            ElseIf CStr(Me.Edition) = "" Or CStr(Me.Edition) = StringDecoder.DecodeText("UAByAG8A") Then
                AppDomain.CurrentDomain.SetData(StringDecoder.DecodeText("RABhAHQAYQBEAGkAcgBlAGMAdABvAHIAeQA="), My.Application.Info.DirectoryPath)
                Me.CachedCode = My.Application.Info.DirectoryPath
            End If

            ' Every feature menu item starts disabled, and only Help and Exit are enabled here.
            ' Nothing in this handler re-enables the others.
            Call SetMenuItemEnabled(GetToolStripMenuItemRealTime(Me), False)
            Call SetMenuItemEnabled(GetToolStripMenuItemActivityReport(Me), False)
            Call SetMenuItemEnabled(GetToolStripMenuItemExpensesReport(Me), False)
            Call SetMenuItemEnabled(GetToolStripMenuItemReports(Me), False)
            Call SetMenuItemEnabled(GetToolStripMenuItemNewProject(Me), False)
            Call SetMenuItemEnabled(GetToolStripMenuItemPrivateTasks(Me), False)
            Call SetMenuItemEnabled(GetToolStripMenuItemPublicTasks(Me), False)
            Call SetMenuItemEnabled(GetToolStripMenuItemAutoRemarks(Me), False)
            Call SetMenuItemEnabled(GetToolStripMenuItemCurrencies(Me), False)
            Call SetMenuItemEnabled(GetToolStripMenuItemExpensesTypes(Me), False)
            Call SetMenuItemEnabled(GetToolStripMenuItemClients(Me), False)
            Call SetMenuItemEnabled(GetToolStripMenuItemEmployees(Me), False)
            Call SetMenuItemEnabled(GetToolStripMenuItemSettings(Me), False)
            Call SetMenuItemEnabled(GetToolStripMenuItemHelp(Me), True)
            Call SetMenuItemEnabled(GetToolStripMenuItemExit(Me), True)

            Dim objErrorLog As New WeldaLio.IOfunctions
            ' A fresh IOfunctions instance receives ConfigData. This happens after the menus are
            ' set and before the subfolder check.
            Call RunFunctionsWithArgument(objErrorLog, Me.ConfigData)

            ' The subfolder under the application folder is created only when it does not already
            ' exist.
            If Not My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & StringDecoder.DecodeText("XABUAGUAbQBwAA==")) Then
                My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & StringDecoder.DecodeText("XABUAGUAbQBwAA=="))
            End If

            ' IntValue4 is treated as minutes and multiplied by 60000 milliseconds, so a value of
            ' 5 gives a 300000 ms interval before the verify popup timer fires.
            Call SetTimerInterval(GetTimerCountForVerifyPopup(Me), Me.IntValue4 * 60000)
            Call StartTimer(GetTimerCountForVerifyPopup(Me))

            Try
                Dim RC As New ValidateActivationCode
                Dim RegistrationValidations As Boolean = False

                ' ActivationCode here is whatever the array branch set, or its earlier value when
                ' the array was empty or reading it failed.
                RegistrationValidations = ValidateActivationKey(RC, Me.ActivationCode)

                Try
                    ' A valid key stores the result of GenerateActivationResult in LicenseKind. An
                    ' invalid key does not stop at once: it starts the end-program timer and
                    ' brings the shared Element form to the front.
                    If RegistrationValidations = True Then
                        Me.LicenseKind = GenerateActivationResult(RC, Me.ActivationCode)
                    Else
                        Call StartTimer(GetTimerEndProgram(Me))
                        Call SetControlVisible(GetRecordSourceElement(GetTertiarySharedValue()), True)
                        Call SetFormTopMost(GetRecordSourceElement(GetTertiarySharedValue()), True)
                    End If
                Catch exp As Exception
                    MessageBox.Show(StringDecoder.DecodeText("TABpAGMAZQBuAHMAZQAgAGMAaABlAGMAawAgAGMAbwB1AGwAZAAgAG4AbwB0ACAAYgBlACAAcABlAHIAZgBvAHIAbQBlAGQALgAgAFQAaQBtAGUARwB1AGEAcgBkACAAdwBpAGwAbAAgAG4AbwB3ACAAYwBsAG8AcwBlACAAKAA4ADIAMAA0ADMAOQA2ADcAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                End Try

                ' These branches run whether the key validated or not. The first two need
                ' FlagValue7 to be False, so FlagValue7 being True always selects the third branch
                ' regardless of FlagValue2.
                If Me.FlagValue2 = True And Me.FlagValue7 = False Then
                    Call SetControlVisible(GetRecordSourceName(GetTertiarySharedValue()), True)
                    Call SetFormTopMost(GetRecordSourceName(GetTertiarySharedValue()), True)
                    ' TopMost is set and then cleared to bring the form to the front without
                    ' leaving it pinned above other windows.
                    Call SetFormTopMost(GetRecordSourceName(GetTertiarySharedValue()), False)

                ElseIf Me.FlagValue2 = False And Me.FlagValue7 = False Then
                    Call SetControlVisible(GetRecordSourceName(GetTertiarySharedValue()), False)
                    Call CloseForm(GetRecordSourceName(GetTertiarySharedValue()))

                ElseIf Me.FlagValue7 = True Then
                    ' DateValue2 records the moment the Details and Summary forms are shown in
                    ' place of the Name form.
                    Me.DateValue2 = Now
                    Call SetControlVisible(GetRecordSourceDetails(GetTertiarySharedValue()), True)
                    Call SetControlVisible(GetRecordSourceName(GetTertiarySharedValue()), False)
                    Call SetControlVisible(GetRecordSourceSummary(GetTertiarySharedValue()), True)
                End If

            Catch exp As Exception
                ' Any exception during validation or the form switching ends up here. The
                ' end-program timer starts, the Element form is shown, and the handler returns.
                MessageBox.Show(StringDecoder.DecodeText("TABpAGMAZQBuAHMAZQAgAGMAaABlAGMAawAgAGMAbwB1AGwAZAAgAG4AbwB0ACAAYgBlACAAcABlAHIAZgBvAHIAbQBlAGQALgAgAFQAaQBtAGUARwB1AGEAcgBkACAAdwBpAGwAbAAgAG4AbwB3ACAAYwBsAG8AcwBlACAAKAA4ADIAMAA0ADMAOQA2ADYAKQAuAA=="), StringDecoder.DecodeText("RQByAHIAbwByAA=="), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Call StartTimer(GetTimerEndProgram(Me))
                Call SetControlVisible(GetRecordSourceElement(GetTertiarySharedValue()), True)
                Exit Sub
            End Try

        Catch Ex6 As Exception

            ' Reached only when an exception escapes the steps above. It shows an exclamation box
            ' with empty text and title, then validates the current ActivationCode again with a
            ' new validator.
            LicText = ""
            LicBtns = MsgBoxStyle.Exclamation
            LicTitle = ""
            Myres = MsgBox(LicText, LicBtns, LicTitle)

            aCodeValidator = New ValidateActivationCode
            ValidateReturnValue = False
            ValidateReturnValue = ValidateActivationKey(aCodeValidator, Me.ActivationCode)

            If ValidateReturnValue = True Then
                Me.LicenseKind = GenerateActivationResult(aCodeValidator, Me.ActivationCode)

                ' When the licence kind equals the decoded text, the purchase and register links
                ' and menu entries are hidden and the links panel moves to left 60. The
                ' application then ends.
                If CStr(Me.LicenseKind) = StringDecoder.DecodeText("UABlAHIAbQBhAG4AZQBuAHQA") Then
                    Try
                        Call SetControlVisible(GetBuyWeldaLioLink(GetRecordSourceDetails(GetTertiarySharedValue())), False)
                        Call SetControlVisible(GetRegisterLink(GetRecordSourceDetails(GetTertiarySharedValue())), False)
                        Call SetControlLeft(GetBottomLinksPanel(GetRecordSourceDetails(GetTertiarySharedValue())), 60)
                        Call SetMenuItemVisible(GetRegisterMenuItem(GetRecordSourceKey(GetTertiarySharedValue())), False)
                        Call SetMenuItemVisible(GetActivateMenuItem(GetRecordSourceKey(GetTertiarySharedValue())), False)
                        Call SetMenuItemVisible(GetBuyMenuItem(GetRecordSourceKey(GetTertiarySharedValue())), False)
                        Call SetMenuItemVisible(GetMenuSeparator(GetRecordSourceKey(GetTertiarySharedValue())), False)

                        LicText2 = StringDecoder.DecodeText("TABpAGMAZQBuAHMAZQAgAGMAaABlAGMAawAgAGMAbwB1AGwAZAAgAG4AbwB0ACAAYgBlACAAcABlAHIAZgBvAHIAbQBlAGQALgAgAFQAaQBtAGUARwB1AGEAcgBkACAAdwBpAGwAbAAgAG4AbwB3ACAAYwBsAG8AcwBlAC4AIAAoADgAMgAwADQAMwA5ADMAMwApAA==")
                        LicBtns2 = MsgBoxStyle.Exclamation
                        LicTitle2 = ""
                        Myres2 = MsgBox(LicText2, LicBtns2, LicTitle2)

                        ' Every path through this outer Catch leaves the handler. Paths that reach
                        ' a message box end the application, while a failure while adjusting
                        ' controls returns silently.
                        Call EndApplication()
                        Exit Sub

                    Catch ex6xxs As Exception
                        Exit Sub
                    End Try
                End If

                Try
                    Call SetControlVisible(GetBuyWeldaLioLink(GetRecordSourceDetails(GetTertiarySharedValue())), True)
                    Call SetControlVisible(GetRegisterLink(GetRecordSourceDetails(GetTertiarySharedValue())), True)
                    ' This is the opposite layout to the branch above: the links are shown again,
                    ' the panel goes back to left 0, and the register menu item is visible.
                    Call SetControlLeft(GetBottomLinksPanel(GetRecordSourceDetails(GetTertiarySharedValue())), 0)
                    Call SetMenuItemVisible(GetRegisterMenuItem(GetRecordSourceKey(GetTertiarySharedValue())), True)

                    LicText3 = StringDecoder.DecodeText("TABpAGMAZQBuAHMAZQAgAGMAaABlAGMAawAgAGMAbwB1AGwAZAAgAG4AbwB0ACAAYgBlACAAcABlAHIAZgBvAHIAbQBlAGQALgAgAFQAaQBtAGUARwB1AGEAcgBkACAAdwBpAGwAbAAgAG4AbwB3ACAAYwBsAG8AcwBlAC4AIAAoADgAMgAwADQAMwA5ADMANAApAA==")
                    LicBtns3 = MsgBoxStyle.Exclamation
                    LicTitle3 = ""
                    Myres3 = MsgBox(LicText3, LicBtns3, LicTitle3)

                    Call EndApplication()
                    Exit Sub

                Catch tst As Exception
                    Exit Sub
                End Try
            End If

            ' Reached when the repeated validation fails: one last message box, then the
            ' application ends.
            LicText4 = StringDecoder.DecodeText("TABpAGMAZQBuAHMAZQAgAGMAaABlAGMAawAgAGMAbwB1AGwAZAAgAG4AbwB0ACAAYgBlACAAcABlAHIAZgBvAHIAbQBlAGQALgAgAFQAaQBtAGUARwB1AGEAcgBkACAAdwBpAGwAbAAgAG4AbwB3ACAAYwBsAG8AcwBlAC4AIAAoADgAMgAwADQAMwA5ADMANQApAA==")
            LicBtns4 = MsgBoxStyle.Exclamation
            LicTitle4 = ""
            Myres4 = MsgBox(LicText4, LicBtns4, LicTitle4)
            Call EndApplication()

        End Try

    End Sub

End Class
