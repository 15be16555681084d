Partial Public Class frmApplicationSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sub-items of the context menu's Employees entry; InitializeComponent creates them and
    ''' attaches their Click handlers with AddHandler, so the handlers carry no Handles clause.
    ''' </summary>
    Friend WithEvents EmployeesListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesRatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesTasksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AssignEmployeesToProjectsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "Form control events"

    ''' <summary>
    ''' When True at closing, InvokeConfirmBackupRelocation runs before the settings are saved.
    ''' </summary>
    Private _dataCleared As Boolean
    ''' <summary>
    ''' Database path text read at the end of HandleFormLoad. Closing puts it back when no database
    ''' file is found, and compares it with the current path to see whether the user changed it.
    ''' </summary>
    Private _savedPathValue As Object
    ''' <summary>
    ''' Result of the FileExists check made at closing; once execution gets past the early return,
    ''' it is True.
    ''' </summary>
    Private _databaseFound As Boolean

    ''' <summary>
    ''' Works in a fixed order: check the database file, optionally confirm backup relocation,
    ''' prepare the backups folder, pass the paths to the main form, save, run the main-form update
    ''' calls, rebuild the visible main window, and end the application if the database path
    ''' changed.
    ''' </summary>
    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        ' The file checked is the path text box's text with a decoded constant appended; the
        ' result goes straight to FileExists.
        Dim dbFilePath As String = CStr(ConcatStrings(ReadTextBoxText(GetDataBasePathTextBox(Me)), StringDecoder.s("XABUAGkAbQBlAEcAdQBhAHIAZABEAGIAMgAuAG0AZABiAA==")))
        _databaseFound = FileExists(dbFilePath)
        ' On a missing file, the path saved at load goes back into both the main form's CachedCode
        ' and the text box, and a warning is shown. The method then returns before any setting is
        ' saved or applied.
        If Not _databaseFound Then
            CType(GetMainForm(GetFormsCollection()), frmMain).CachedCode = _savedPathValue
            WriteTextBoxText(GetDataBasePathTextBox(Me), _savedPathValue)
            ShowVbMessage(StringDecoder.s("VABoAGUAIABkAGEAdABhAGIAYQBzAGUAIABkAGkAcgBlAGMAdABvAHIAeQAgAHAAYQB0AGgAIAB5AG8AdQAgAHMAZQB0ACAAaQBuACAAdABoAGUAIAAnAEQAYQB0AGEAYgBhAHMAZQAnACAAdABhAGIALAAgAGkAcwAgAG4AbwB0ACAAcABvAGkAbgB0AGkAbgBnACAAdABvACAAYQAgAGQAYQB0AGEAYgBhAHMAZQAgAGYAaQBsAGUALgANAAoAUABsAGUAYQBzAGUAIABzAGUAdAAgAHQAaABlACAAZABhAHQAYQBiAGEAcwBlACAAZABpAHIAZQBjAHQAbwByAHkAIABwAGEAdABoACAAYQBnAGEAaQBuAC4A"), MsgBoxStyle.Exclamation, StringDecoder.s("RABhAHQAYQBiAGEAcwBlACAATgBvAHQAIABGAG8AdQBuAGQA"))
            Return
        End If

        If _dataCleared Then
            InvokeConfirmBackupRelocation(Me)
        End If

        Dim ioFunctions As New WeldaLio.IOfunctions()
        ' The backups folder structure is prepared before its path is stored in ConfigData.
        ' InvokeSaveSettings runs only after ConfigData, FlagValue7 and CachedCode on the main
        ' form are all set.
        InvokeEnsureFolderStructure(ioFunctions, ReadTextBoxText(GetBackupsDirectoryTextBox(Me)))
        CType(GetMainForm(GetFormsCollection()), frmMain).ConfigData = ReadTextBoxText(GetBackupsDirectoryTextBox(Me))
        CType(GetMainForm(GetFormsCollection()), frmMain).FlagValue7 = False
        CType(GetMainForm(GetFormsCollection()), frmMain).CachedCode = ReadTextBoxText(GetDataBasePathTextBox(Me))
        InvokeSaveSettings(Me)

        ' A separate IOfunctions instance writes the settings file, and only then do the three
        ' calls on the main form run.
        Dim ioReset As New WeldaLio.IOfunctions()
        InvokeSaveSettingsFile(ioReset)
        InvokeRefreshActivityStatus(GetWeldaLioMainForm(GetFormsCollection()))
        InvokeApplyExpenseSettings(GetWeldaLioMainForm(GetFormsCollection()))
        InvokeApplyStartupOptions(GetWeldaLioMainForm(GetFormsCollection()))

        ' Runs only for a visible main window. Its position and size must be read before CloseForm
        ' and DisposeComponent. After InvokeLoadReports, those bounds go to the window the forms
        ' collection returns at that point, which is then shown.
        If GetControlVisible(GetWeldaLioMainWindow(GetFormsCollection())) Then
            Dim mainLeft As Integer = GetControlLeft(GetWeldaLioMainWindow(GetFormsCollection()))
            Dim mainTop As Integer = GetControlTop(GetWeldaLioMainWindow(GetFormsCollection()))
            Dim mainWidth As Integer = GetControlWidth(GetWeldaLioMainWindow(GetFormsCollection()))
            Dim mainHeight As Integer = GetControlHeight(GetWeldaLioMainWindow(GetFormsCollection()))
            CloseForm(GetWeldaLioMainWindow(GetFormsCollection()))
            DisposeComponent(GetWeldaLioMainWindow(GetFormsCollection()))
            InvokeLoadReports(GetWeldaLioMainForm(GetFormsCollection()))
            SetControlLeft(GetWeldaLioMainWindow(GetFormsCollection()), mainLeft)
            SetControlTop(GetWeldaLioMainWindow(GetFormsCollection()), mainTop)
            SetControlWidth(GetWeldaLioMainWindow(GetFormsCollection()), mainWidth)
            SetControlHeight(GetWeldaLioMainWindow(GetFormsCollection()), mainHeight)
            SetControlVisible(GetWeldaLioMainWindow(GetFormsCollection()), True)
        End If

        ' _databaseFound is always True here, so this depends only on whether the path text
        ' differs from _savedPathValue; a result of 0 means equal. After two messages, the tray
        ' icon is hidden and InvokeFunctionStop runs before EndApplication.
        If CompareStrings(_savedPathValue, ReadTextBoxText(GetDataBasePathTextBox(Me)), False) <> 0 And _databaseFound Then
            ShowVbMessage(StringDecoder.s("VABvACAAdQBzAGUAIAB0AGgAZQAgAG4AZQB3ACAAZABhAHQAYQBiAGEAcwBlACAAeQBvAHUAIABzAGgAbwB1AGwAZAAgAHIAdQBuACAAVABpAG0AZQBHAHUAYQByAGQAIABhAGcAYQBpAG4ALgANAAoARABvAG4AJwB0ACAAZgBvAHIAZwBlAHQAIAB0AG8AIAB1AHAAZABhAHQAZQAgAG8AdABoAGUAcgAgAHIAZQBsAGUAdgBhAG4AdAAgAHMAdABhAHQAaQBvAG4AcwAuAA0ACgANAAoAVABpAG0AZQBHAHUAYQByAGQAIAB3AGkAbABsACAAbgBvAHcAIABjAGwAbwBzAGUALgA="), MsgBoxStyle.Information, StringDecoder.s("VABpAG0AZQBHAHUAYQByAGQAIABXAGkAbABsACAAQwBsAG8AcwBlAA=="))
            ShowVbMessage(StringDecoder.s("TgBvAHQAZQA6ACAAVABoAGUAIABiAGEAYwBrAHUAcABzACAAZABpAHIAZQBjAHQAbwByAHkAIAB3AGEAcwAgAHAAbABhAGMAZQBkACAAaQBuAHMAaQBkAGUAIAB0AGgAZQAgAGQAYQB0AGEAYgBhAHMAZQAgAGQAaQByAGUAYwB0AG8AcgB5AC4A"), MsgBoxStyle.Information, StringDecoder.s("QgBhAGMAawB1AHAAIABEAGkAcgBlAGMAdABvAHIAeQAgAFAAYQB0AGgAIABDAGgAYQBuAGcAZQBkAA=="))
            SetTrayIconVisible(GetTrayIcon(GetMainForm(GetFormsCollection())), False)
            Dim ioStop As New WeldaLio.IOfunctions()
            InvokeFunctionStop(ioStop)
            EndApplication()
        End If
    End Sub

    ''' <summary>
    ''' Sets which controls and menu entries show for the main form's state, calls
    ''' RestoreSettingsDefaults, then records the database path as the baseline used at closing.
    ''' Everything sits in a Try with an empty Catch, so an exception silently skips the remaining
    ''' steps, including the capture of _savedPathValue.
    ''' </summary>
    Private Sub HandleFormLoad(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Hidden first; no branch below shows it again, and they only repeat the hide.
            SetControlVisible(GetClearDatabaseButton(Me), False)

            ' Each ObjectValue3 check is its own If block, so all three are tested. This one only
            ' hides the no-access label.
            If CompareStrings(CType(GetMainForm(GetFormsCollection()), frmMain).ObjectValue3, StringDecoder.s("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA="), False) = 0 Then
                SetControlVisible(GetMessageDatabaseAccessLabel(Me), False)
            End If

            ' This match hides the database, backups and currency groups, shows the no-access
            ' label and hides the Employees menu entry.
            If CompareStrings(CType(GetMainForm(GetFormsCollection()), frmMain).ObjectValue3, StringDecoder.s("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA"), False) = 0 Then
                SetControlVisible(GetDbPathGroupBox(Me), False)
                SetControlVisible(GetDbBackupPathGroupBox(Me), False)
                SetControlVisible(GetCurrencyDefaultsGroupBox(Me), False)
                SetControlVisible(GetMessageDatabaseAccessLabel(Me), True)
                SetControlVisible(GetClearDatabaseButton(Me), False)
                SetToolStripItemVisible(GetEmployeesToolStripMenuItem(Me), False)
            End If

            ' This branch hides the widest set: the database and backups groups, the projects
            ' report columns and settings, the currency group, and most context-menu entries with
            ' their separators.
            If CompareStrings(CType(GetMainForm(GetFormsCollection()), frmMain).ObjectValue3, StringDecoder.s(""), False) = 0 Then
                SetControlVisible(GetDbPathGroupBox(Me), False)
                SetControlVisible(GetDbBackupPathGroupBox(Me), False)
                SetControlVisible(GetMessageDatabaseAccessLabel(Me), True)
                SetControlVisible(GetClearDatabaseButton(Me), False)
                SetControlVisible(GetAccessProjectReportSettingsLabel(Me), True)
                SetControlVisible(GetProjectNormalReportLabel(Me), False)
                SetControlVisible(GetProjectsCheckedList(Me), False)
                SetControlVisible(GetProjectMinimizedReportLabel(Me), False)
                SetControlVisible(GetTasksCheckedList(Me), False)
                SetControlVisible(GetProjectOtherSettingsGroupBox(Me), False)
                SetControlVisible(GetCurrencyDefaultsGroupBox(Me), False)
                SetToolStripItemVisible(GetProjectsListToolStripMenuItem(Me), False)
                SetToolStripItemVisible(GetToolStripSeparator2(Me), False)
                SetToolStripItemVisible(GetNewProjectToolStripMenuItem(Me), False)
                SetToolStripItemVisible(GetToolStripSeparator3(Me), False)
                SetToolStripItemVisible(GetPrivateTasksToolStripMenuItem(Me), False)
                SetToolStripItemVisible(GetPublicTasksToolStripMenuItem(Me), False)
                SetToolStripItemVisible(GetCurrenciesToolStripMenuItem(Me), False)
                SetToolStripItemVisible(GetClientsToolStripMenuItem(Me), False)
                SetToolStripItemVisible(GetEmployeesToolStripMenuItem(Me), False)
                SetToolStripItemVisible(GetExpensesTypesToolStripMenuItem(Me), False)
            End If

            ' Runs after the three ObjectValue3 branches, so whatever visibility it sets is
            ' applied last.
            ApplyUserPermissions(Me)

            ' Each Edition match stores the assembly directory plus the directory separator under
            ' a decoded AppDomain data key, and hides and disables the database path group. Only
            ' this first branch also hides the switch-task check box.
            If CompareStrings(CType(GetMainForm(GetFormsCollection()), frmMain).Edition, StringDecoder.s(""), False) = 0 Then
                SetControlVisible(GetShowSwitchTaskCheckBox(Me), False)
                SetControlVisible(GetDbPathGroupBox(Me), False)
                SetControlEnabled(GetDbPathGroupBox(Me), False)
                SetAppDomainData(GetCurrentAppDomain(), StringDecoder.s("RABhAHQAYQBEAGkAcgBlAGMAdABvAHIAeQA="), ConcatStrings(GetAssemblyDirectory(GetAppInfo(GetMyApplication())), IO.Path.DirectorySeparatorChar.ToString()))
            End If

            If CompareStrings(CType(GetMainForm(GetFormsCollection()), frmMain).Edition, StringDecoder.s("UAByAG8A"), False) = 0 Then
                SetAppDomainData(GetCurrentAppDomain(), StringDecoder.s("RABhAHQAYQBEAGkAcgBlAGMAdABvAHIAeQA="), ConcatStrings(GetAssemblyDirectory(GetAppInfo(GetMyApplication())), IO.Path.DirectorySeparatorChar.ToString()))
                SetControlVisible(GetDbPathGroupBox(Me), False)
                SetControlEnabled(GetDbPathGroupBox(Me), False)
            End If

            ' This must stay before the next line, so the baseline path is read only after
            ' RestoreSettingsDefaults has run. Closing then compares against the text the form
            ' held once loading finished.
            RestoreSettingsDefaults(Me)
            _savedPathValue = ReadTextBoxText(GetDataBasePathTextBox(Me))
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class 'End of class frmApplicationSettings
