''' <summary>
''' Activates the program from a code and a number the user types in. The click handler runs
''' ValidateActivationCode.CheckLicense on the code and then requires the computer name's first two
''' characters to match characters 4 and 9 of the number. On success it stores the activation state
''' on frmMain, saves settings, stops frmMain's timer, hides buy and register links on other forms
''' and writes export and summary settings. On failure it shows those links again. Every outcome,
''' including any exception, ends in a message box.
''' </summary>
Public Class frmActivateWeldaLio

    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.Click
        Try

            Dim drive As String = CStr(txtBoxActivationCode.Text)

            Dim validateCode As New ValidateActivationCode

            ' CheckLicense only gives a first verdict, and the name check below can still turn it
            ' to False.
            Dim IsValidCd As Boolean = validateCode.CheckLicense(drive)

            Dim compName As String = My.Computer.Name
            ' This decoded default is kept only when the number text box is empty.
            Dim apNumber As String = NativeLoader.DecodeText("MAAwADAAMAAwADAAMAAwADAAMAAwADAAMAAwADAAMAAwAA==")

            If txtBoxApNumber.Text <> "" Then
                apNumber = txtBoxApNumber.Text
            End If

            Dim IdentimMatch As Boolean = False

            ' For the computer name "AB", the number must have 'A' at index 4 and 'B' at index 9.
            ' A one-character name is checked only against index 4.
            If compName.Chars(0) = apNumber.Chars(4) Then
                IdentimMatch = True
                If compName.Length > 1 And IdentimMatch Then
                    If compName.Chars(1) = apNumber.Chars(9) Then
                        IdentimMatch = True
                    Else
                        IdentimMatch = False
                    End If
                End If
            End If

            ' A failed name match overrides a passing CheckLicense result.
            If Not IdentimMatch Then IsValidCd = False

            Select Case IsValidCd
                Case True
                    Dim retMsg As MsgBoxResult = MsgBox(NativeLoader.DecodeText("VABpAG0AZQBHAHUAYQByAGQAIAB3AGEAcwAgAGEAYwB0AGkAdgBhAHQAZQBkACEADQAKAFQAaABhAG4AawAgAHkAbwB1ACAAZgBvAHIAIABiAHUAeQBpAG4AZwAgAFQAaQBtAGUARwB1AGEAcgBkAC4A"), _
                                                        MsgBoxStyle.Information + MsgBoxStyle.OkOnly, _
                                                        NativeLoader.DecodeText("VABpAG0AZQBHAHUAYQByAGQAIABBAGMAdABpAHYAYQB0AGUAZAA="))

                    ' These values are assigned before SaveSettingsFile runs.
                    frmMain.IntValue6 = 2
                    frmMain.ObjectValue9 = apNumber
                    frmMain.ActivationCode = drive

                    Dim instOF As New WeldaLio.IOfunctions
                    instOF.SaveSettingsFile()

                    ' The timer on frmMain is stopped before this form closes. The other forms are
                    ' then updated.
                    frmMain.TimerEndProgram.Stop()
                    Me.Close()

                    frmBigPopUp.lnkBuyWeldaLio.Visible = False
                    frmBigPopUp.lnkRegister.Visible = False
                    frmBigPopUp.PanelBottomLinks.Left = 60

                    frmWeldaLioMain.ToolStripMenuItemRegisterWeldaLio.Visible = False
                    frmWeldaLioMain.ToolStripMenuItemActivateWeldaLio.Visible = False
                    frmWeldaLioMain.ToolStripMenuItemBuyWeldaLio.Visible = False
                    frmWeldaLioMain.ToolStripSeparator20.Visible = False

                    ' LicenseKind is set before the export and summary writes that follow.
                    frmMain.LicenseKind = NativeLoader.DecodeText("UABlAHIAbQBhAG4AZQBuAHQA")

                    Dim instOFExport As New WeldaLio.IOfunctions
                    instOFExport.WriteSettingsExport()
                    instOFExport.WriteSettingsSummary()

                Case False

                    ' The failure branch shows the buy link and register menu item again and moves
                    ' the link panel back to the left.
                    frmBigPopUp.lnkBuyWeldaLio.Visible = True
                    frmBigPopUp.PanelBottomLinks.Left = 10
                    frmWeldaLioMain.ToolStripMenuItemRegisterWeldaLio.Visible = True

                    Dim retMsg As MsgBoxResult = MsgBox(NativeLoader.DecodeText("VABpAG0AZQBHAHUAYQByAGQAIABhAGMAdABpAHYAYQB0AGkAbwBuACAAZgBhAGkAbABlAGQAIAAoADMAMgAwADAAMgAxADQAKQAuAA=="), _
                                                        MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, _
                                                        NativeLoader.DecodeText("QQBjAHQAaQB2AGEAdABpAG8AbgAgAEYAYQBpAGwAZQBkAA=="))

            End Select


        Catch ex As Exception
            ' A number shorter than ten characters throws here, because Chars(9) is read, and ends
            ' in this message.
            Dim retMsg As MsgBoxResult = MsgBox(NativeLoader.DecodeText("VABpAG0AZQBHAHUAYQByAGQAIABhAGMAdABpAHYAYQB0AGkAbwBuACAAZgBhAGkAbABlAGQAIAAoADMAMgAwADAAMgAxADEAKQAuAA=="), _
                                                MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, _
                                                NativeLoader.DecodeText("QQBjAHQAaQB2AGEAdABpAG8AbgAgAEYAYQBpAGwAZQBkAA=="))

        End Try
    End Sub
End Class
