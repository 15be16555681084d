Option Strict Off
Option Explicit On

Partial Public Class frmApplicationSettings
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' ChooseBackupsDirectory copies frmMain.ConfigData here each time it runs, before any folder
	''' dialog opens.
	''' </summary>
	Private _savedDirectory As Object

	''' <summary>
	''' Both branches hide the activity and expenses panels, show the projects panel and set
	''' frmMain.IntValue28 to 2; they differ only in how the main window is brought forward.
	''' </summary>
	Private Sub ToolStripMenuItemProjectsList_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		If Not GetWeldaLioMainForm(My.Forms).Visible Then
			' When the main window is hidden, the please-wait form is shown instead, and the main
			' window itself is not made visible here.
			GetPleaseWaitForm(My.Forms).Visible = True
			GetActivityPanel(GetWeldaLioMainForm(My.Forms)).Visible = False
			GetExpensesPanel(GetWeldaLioMainForm(My.Forms)).Visible = False
			GetProjectsPanel(GetWeldaLioMainForm(My.Forms)).Visible = True
			frmMain.IntValue28 = 2
		ElseIf GetWeldaLioMainForm(My.Forms).Visible Then
			GetWeldaLioMainForm(My.Forms).WindowState = System.Windows.Forms.FormWindowState.Normal
			' Setting TopMost to True and then straight back to False raises the window above the
			' others without leaving it pinned on top.
			GetWeldaLioMainForm(My.Forms).TopMost = True
			GetWeldaLioMainForm(My.Forms).TopMost = False
			GetActivityPanel(GetWeldaLioMainForm(My.Forms)).Visible = False
			GetExpensesPanel(GetWeldaLioMainForm(My.Forms)).Visible = False
			GetProjectsPanel(GetWeldaLioMainForm(My.Forms)).Visible = True
			frmMain.IntValue28 = 2
		End If
	End Sub

	''' <summary>
	''' Before the dialog opens, _dataCleared is set and frmMain.CachedCode is kept in
	''' _savedPathValue, so ValidateDatabasePath can put the old path back if the new one holds no
	''' database.
	''' </summary>
	Private Sub RestoreDatabase(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim selectedFileName As String = Nothing
		Dim messageText As String = Nothing
		Dim messageStyle As Microsoft.VisualBasic.MsgBoxStyle = Nothing
		Dim messageTitle As String = Nothing
		Dim userResponse As Microsoft.VisualBasic.MsgBoxResult
		_dataCleared = True
		_savedPathValue = frmMain.CachedCode
		Try
			' The dialog starts in the typed directory, or in the application directory when the
			' box is empty; FileName is emptied first, so a cancelled dialog leaves it empty.
			If GetDataBasePathTextBox(Me).Text <> "" Then
				GetOpenFileDialog(Me).InitialDirectory = GetDataBasePathTextBox(Me).Text
				GetOpenFileDialog(Me).Filter = StringDecoder.DecodeText("VABpAG0AZQBHAHUAYQByAGQARABiADIALgBtAGQAYgB8AFQAaQBtAGUARwB1AGEAcgBkAEQAYgAyAC4AbQBkAGIA")
				GetOpenFileDialog(Me).FileName = ""
				GetOpenFileDialog(Me).ShowDialog()
			ElseIf GetDataBasePathTextBox(Me).Text = "" Then
				GetOpenFileDialog(Me).InitialDirectory = My.Application.Info.DirectoryPath
				GetOpenFileDialog(Me).Filter = StringDecoder.DecodeText("VABpAG0AZQBHAHUAYQByAGQARABiADIALgBtAGQAYgB8AFQAaQBtAGUARwB1AGEAcgBkAEQAYgAyAC4AbQBkAGIA")
				GetOpenFileDialog(Me).FileName = ""
				GetOpenFileDialog(Me).ShowDialog()
			End If
		Catch exc As Exception
			' If showing the dialog throws, it is shown again from the application directory with
			' another filter, and FileName is then overwritten with a fixed value, whatever the
			' user picked.
			GetOpenFileDialog(Me).InitialDirectory = My.Application.Info.DirectoryPath
			GetOpenFileDialog(Me).Filter = StringDecoder.DecodeText("RABhAHQAYQBiAGEAcwBlAC4AbQBkAGIAfABUAGkAbQBlAEcAdQBhAHIAZABEAGIAMgAuAG0AZABiAA==")
			GetOpenFileDialog(Me).ShowDialog()
			GetOpenFileDialog(Me).FileName = StringDecoder.DecodeText("VABpAG0AZQBHAHUAYQByAGQARABiADIA")
		End Try
		selectedFileName = CStr(GetOpenFileDialog(Me).FileName)
		' Only a path with the expected file-name ending is accepted, and the Catch block's fixed
		' value never reaches the warning below: if it carries that ending it is taken here, and
		' otherwise the ElseIf excludes it.
		If StringEndsWith(selectedFileName, StringDecoder.DecodeText("VABpAG0AZQBHAHUAYQByAGQARABiADIALgBtAGQAYgA=")) Then
			' Keeps all but the last 17 characters of the path, which leaves the directory only
			' when the matched ending is 17 characters long; for example, a 40-character path
			' keeps its first 23.
			GetDataBasePathTextBox(Me).Text = TruncateString(GetOpenFileDialog(Me).FileName, Len(GetOpenFileDialog(Me).FileName) - 17)
		ElseIf (GetOpenFileDialog(Me).FileName <> "") And (GetOpenFileDialog(Me).FileName <> StringDecoder.DecodeText("VABpAG0AZQBHAHUAYQByAGQARABiADIA")) Then
			messageText = "The database directory path you defined in the 'Database' tab, is not pointing to a database file." & vbNewLine & "Please select the database directory path again."
			messageStyle = MsgBoxStyle.Exclamation
			messageTitle = StringDecoder.DecodeText("SQBuAGMAbwByAHIAZQBjAHQAIABGAGkAbABlAA==")
			userResponse = MsgBox(messageText, messageStyle, messageTitle)
			GetDataBasePathTextBox(Me).Text = ""
		End If
	End Sub

	''' <summary>
	''' The dialog starts at the folder in the text box, or at the application directory when the
	''' box is empty or the first attempt throws.
	''' </summary>
	Private Sub ChooseBackupsDirectory(ByVal sender As Object, ByVal e As System.EventArgs)
		_savedDirectory = frmMain.ConfigData
		Try
			If GetBackupsDirectoryTextBox(Me).Text <> "" Then
				GetFolderBrowserDialog(Me).SelectedPath = GetBackupsDirectoryTextBox(Me).Text
				GetFolderBrowserDialog(Me).ShowDialog()
			ElseIf GetBackupsDirectoryTextBox(Me).Text = "" Then
				GetFolderBrowserDialog(Me).SelectedPath = My.Application.Info.DirectoryPath
				GetFolderBrowserDialog(Me).ShowDialog()
			End If
		Catch exc As Exception
			GetFolderBrowserDialog(Me).SelectedPath = My.Application.Info.DirectoryPath
			GetFolderBrowserDialog(Me).ShowDialog()
		End Try
		' The result of ShowDialog is not checked, so the box always receives SelectedPath, which
		' still holds the starting folder when the dialog leaves it unchanged.
		GetBackupsDirectoryTextBox(Me).Text = GetFolderBrowserDialog(Me).SelectedPath
	End Sub

	''' <summary>
	''' Erases the data only after two Yes answers, by copying the empty template over the database
	''' file and then ending the program.
	''' </summary>
	Private Sub ClearDatabaseConfirm(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim firstMessage As String = Nothing
		Dim firstResponse As Microsoft.VisualBasic.MsgBoxResult = Nothing
		Dim firstStyle As Microsoft.VisualBasic.MsgBoxStyle = Nothing
		Dim firstTitle As String = Nothing
		Dim secondMessage As String = Nothing
		Dim secondResponse As Microsoft.VisualBasic.MsgBoxResult = Nothing
		Dim secondStyle As Microsoft.VisualBasic.MsgBoxStyle = Nothing
		Dim secondTitle As String = Nothing
		Dim closeMessage As String = Nothing
		Dim closeStyle As Microsoft.VisualBasic.MsgBoxStyle = Nothing
		Dim closeTitle As String = Nothing
		Dim closeResponse As Microsoft.VisualBasic.MsgBoxResult
		firstMessage = StringDecoder.DecodeText("QQBsAGwAIABwAHIAbwBqAGUAYwB0AHMALAAgAHQAYQBzAGsAcwAsACAAZQB4AHAAZQBuAHMAZQBzACAAYQBuAGQAIABhAGwAbAAgAG8AdABoAGUAcgAgAGQAYQB0AGEAIABzAHQAbwByAGUAZAAgAGkAbgAgAHQAaABlACAAZABhAHQAYQBiAGEAcwBlACAAdwBpAGwAbAAgAGIAZQAgAGUAcgBhAHMAZQBkACEADQAKAFkAbwB1ACAAdwBpAGwAbAAgAG4AbwB0ACAAYgBlACAAYQBiAGwAZQAgAHQAbwAgAHIAZQBzAHQAbwByAGUAIAB0AGgAZQAgAGUAcgBhAHMAZQBkACAAZABhAHQAYQAhAA0ACgANAAoAQQByAGUAIAB5AG8AdQAgAHMAdQByAGUAIAB0AGgAYQB0ACAAeQBvAHUAIAB3AGEAbgB0ACAAdABvACAAYwBsAGUAYQByACAAYQBsAGwAIABpAHQAZQBtAHMAIABpAG4AIAB5AG8AdQByACAAZABhAHQAYQBiAGEAcwBlAD8A")
		firstStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question
		firstTitle = "Clear Database First Confirmation"
		' A task being timed in frmBigPopUp gets its end time saved as now before the first
		' question, so this happens even if the user then answers No.
		If frmBigPopUp._inputValue <> "" Then
			InvokeSaveTaskEndTime(frmBigPopUp, Now)
		End If
		firstResponse = MsgBox(firstMessage, firstStyle, firstTitle)
		If firstResponse = MsgBoxResult.Yes Then
			secondMessage = StringDecoder.DecodeText("VABoAGkAcwAgAGkAcwAgAGEAIABzAGUAYwBvAG4AZAAgAGMAaABlAGMAawAgAHQAaABhAHQAIAB5AG8AdQAgAGQAbwAgAG4AbwB0ACAAZQByAGEAcwBlACAAdABoAGUAIABkAGEAdABhAGIAYQBzAGUAIABiAHkAIABtAGkAcwB0AGEAawBlACEADQAKAEQAbwAgAHkAbwB1ACAAcgBlAGEAbABsAHkAIAB3AGEAbgB0ACAAdABvACAAYwBsAGUAYQByACAAYQBsAGwAIABpAHQAZQBtAHMAIABpAG4AIAB5AG8AdQByACAAZABhAHQAYQBiAGEAcwBlAD8A")
			secondStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question
			secondTitle = StringDecoder.DecodeText("QwBsAGUAYQByACAARABhAHQAYQBiAGEAcwBlACAAUwBlAGMAbwBuAGQAIABDAG8AbgBmAGkAcgBtAGEAdABpAG8AbgA=")
			secondResponse = MsgBox(secondMessage, secondStyle, secondTitle)
			If secondResponse = MsgBoxResult.Yes Then
				closeMessage = StringDecoder.DecodeText("VABpAG0AZQBHAHUAYQByAGQAIAB3AGkAbABsACAAbgBvAHcAIABjAGwAbwBzAGUALgAgAFIAZQAtAFIAdQBuACAAVABpAG0AZQBHAHUAYQByAGQAIABhAGYAdABlAHIAIABjAGwAbwBzAGkAbgBnAC4A")
				closeStyle = MsgBoxStyle.Exclamation
				closeTitle = "Message"
				closeResponse = MsgBox(closeMessage, closeStyle, closeTitle)
				' The source is the file CreateEmptyDatabaseTemplate writes, and the target
				' carries the same file name that ValidateDatabasePath appends; overwrite is True,
				' End then stops the whole program at once, and if the copy throws, End is not
				' reached.
				My.Computer.FileSystem.CopyFile(frmMain.CachedCode & StringDecoder.DecodeText("XABFAG0AcAB0AHkARABiADIALgBtAGQAYgA="), frmMain.CachedCode & StringDecoder.DecodeText("XABUAGkAbQBlAEcAdQBhAHIAZABEAGIAMgAuAG0AZABiAA=="), True)
				End
			End If
		End If
	End Sub

	''' <summary>
	''' CBool of CheckState maps Unchecked (0) to False and both Checked (1) and Indeterminate (2)
	''' to True.
	''' </summary>
	Private Sub chkVerifyPopupSound_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		frmMain.FlagValue22 = CBool(GetVerifyPopupSoundCheckBox(Me).CheckState)
	End Sub

	Private Sub ValidateDatabasePath(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim databaseFilePath As String = Nothing
		Dim messageText As String = Nothing
		Dim messageStyle As Microsoft.VisualBasic.MsgBoxStyle = Nothing
		Dim messageTitle As String = Nothing
		Dim userResponse As Microsoft.VisualBasic.MsgBoxResult
		' The path box holds only a directory, so the database file name is appended before the
		' existence test.
		databaseFilePath = CStr(GetDataBasePathTextBox(Me).Text & StringDecoder.DecodeText("XABUAGkAbQBlAEcAdQBhAHIAZABEAGIAMgAuAG0AZABiAA=="))
		_databaseFound = FileExists(databaseFilePath)
		If _databaseFound Then
			InvokeConfirmBackupRelocation(Me)
			' Tested again after InvokeConfirmBackupRelocation, and the form closes only if
			' _databaseFound is still True at that point.
			If _databaseFound Then
				Me.Close()
			End If
		Else
			' Both frmMain.CachedCode and the box go back to the value that RestoreDatabase saved
			' in _savedPathValue.
			frmMain.CachedCode = _savedPathValue
			GetDataBasePathTextBox(Me).Text = _savedPathValue
			messageText = StringDecoder.DecodeText("VABoAGUAIABkAGEAdABhAGIAYQBzAGUAIABkAGkAcgBlAGMAdABvAHIAeQAgAHAAYQB0AGgAIAB5AG8AdQAgAGQAZQBmAGkAbgBlAGQAIABpAG4AIAB0AGgAZQAgACcARABhAHQAYQBiAGEAcwBlACcAIAB0AGEAYgAsACAAaQBzACAAbgBvAHQAIABwAG8AaQBuAHQAaQBuAGcAIAB0AG8AIABhACAAZABhAHQAYQBiAGEAcwBlACAAZgBpAGwAZQAuAA0ACgBQAGwAZQBhAHMAZQAgAHMAZQBsAGUAYwB0ACAAdABoAGUAIABkAGEAdABhAGIAYQBzAGUAIABkAGkAcgBlAGMAdABvAHIAeQAgAHAAYQB0AGgAIABhAGcAYQBpAG4ALgA=")
			messageStyle = MsgBoxStyle.Exclamation
			messageTitle = StringDecoder.DecodeText("RABhAHQAYQBiAGEAcwBlACAATgBvAHQAIABGAG8AdQBuAGQA")
			userResponse = MsgBox(messageText, messageStyle, messageTitle)
		End If
	End Sub

	''' <summary>
	''' Each tab index from 0 to 7 maps to one page; any other index leaves the topic empty before
	''' ShowHelp runs.
	''' </summary>
	Private Sub ShowHelpTopic(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim helpTopic As String = Nothing
		Dim helpFilePath As String = Nothing
		helpTopic = ""
		helpFilePath = CStr(My.Application.Info.DirectoryPath & StringDecoder.DecodeText("XABIAGUAbABwAFwAVABpAG0AZQBHAHUAYQByAGQAMgBIAGUAbABwAC4AYwBoAG0A"))
		If GetSettingsTabControl(Me).SelectedIndex = 0 Then
			helpTopic = StringDecoder.DecodeText("RwBlAG4AZQByAGEAbABUAGEAYgAuAGgAdABtAA==")
		ElseIf GetSettingsTabControl(Me).SelectedIndex = 1 Then
			helpTopic = StringDecoder.DecodeText("VABpAG0AZQBSAGUAbABhAHQAZQBkAFQAYQBiAC4AaAB0AG0A")
		ElseIf GetSettingsTabControl(Me).SelectedIndex = 2 Then
			helpTopic = StringDecoder.DecodeText("TQBvAG4AZQB5AFQAYQBiAC4AaAB0AG0A")
		ElseIf GetSettingsTabControl(Me).SelectedIndex = 3 Then
			helpTopic = StringDecoder.DecodeText("UgBlAHAAbwByAHQAcwBQAHIAaQBuAHQAaQBuAGcAVABhAGIALgBoAHQAbQA=")
		ElseIf GetSettingsTabControl(Me).SelectedIndex = 4 Then
			helpTopic = StringDecoder.DecodeText("QQBjAHQAaQB2AGkAdAB5AFIAZQBwAG8AcgB0AFQAYQBiAC4AaAB0AG0A")
		ElseIf GetSettingsTabControl(Me).SelectedIndex = 5 Then
			helpTopic = StringDecoder.DecodeText("RQB4AHAAZQBuAHMAZQBzAFIAZQBwAG8AcgB0AFQAYQBiAC4AaAB0AG0A")
		ElseIf GetSettingsTabControl(Me).SelectedIndex = 6 Then
			helpTopic = StringDecoder.DecodeText("UAByAG8AagBlAGMAdABzAFIAZQBwAG8AcgB0AFQAYQBiAC4AaAB0AG0A")
		ElseIf GetSettingsTabControl(Me).SelectedIndex = 7 Then
			helpTopic = StringDecoder.DecodeText("RABhAHQAYQBiAGEAcwBlAFQAYQBiAC4AaAB0AG0A")
		End If
		' The help file is always looked up under the application directory, whatever the database
		' path is.
		Help.ShowHelp(Me, helpFilePath, System.Windows.Forms.HelpNavigator.Topic, helpTopic)
	End Sub
End Class
