Imports System.Runtime.CompilerServices

' Wrappers the settings code calls and no file held, in the style of .Wrappers/.MoreWrappers.
Partial Class frmApplicationSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every accessor in this class uses DirectCast on target, so an object that is not a
    ''' frmApplicationSettings throws InvalidCastException, and Nothing passes the cast but throws
    ''' NullReferenceException when the field is read; NoInlining keeps each one a separate call
    ''' that the JIT does not fold into its caller.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetContextMenuStrip(target As Object) As Object
        ' Returns the field typed as Object, so callers reach its members only by late binding, as
        ' the Option Strict Off settings code does.
        Return DirectCast(target, frmApplicationSettings).ContextMenuStrip1
    End Function

    ''' <summary>
    ''' RestoreDatabase sets InitialDirectory, Filter and FileName through this and reads FileName
    ''' back after ShowDialog.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetOpenFileDialog(target As Object) As Object
        ' Each call hands back the same OpenFileDialog1 field, so values set through one call are
        ' seen through the next as long as the field is not reassigned.
        Return DirectCast(target, frmApplicationSettings).OpenFileDialog1
    End Function

    ''' <summary>
    ''' Lets code that holds the settings form only as Object reach cBoxVerificationDialogInterval
    ''' without casting it itself.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetVerificationDialogIntervalComboBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).cBoxVerificationDialogInterval
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetVerificationPopupComboBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).ComboBoxVerificationPopup
    End Function

    ''' <summary>
    ''' ValidateDatabasePath appends the database file name to this box's Text before testing that
    ''' the file exists, and RestoreDatabase writes the chosen directory, or an empty string after a
    ''' wrong pick, into it.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataBasePathTextBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).txtBoxDataBasePath
    End Function

    ''' <summary>
    ''' From here through GetAddressTextBox, each accessor returns one text field of the form, with
    ''' the same cast rules as the first accessor.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLogoFilePathTextBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).txtBoxLogoFilePath
    End Function

    ''' <summary>
    ''' ChooseBackupsDirectory takes the folder dialog's starting path from this box and writes the
    ''' dialog's SelectedPath back into it.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBackupsDirectoryTextBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).txtBoxBackupsDirectory
    End Function

    ''' <summary>
    ''' The returned lblTimeToDisplayDialog can be handed to SetLabelText, which does the Label cast
    ''' for the caller.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimeToDisplayDialogLabel(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).lblTimeToDisplayDialog
    End Function

    ''' <summary>
    ''' ShowHelpTopic reads SelectedIndex through this; indexes 0 through 7 each select a help page,
    ''' and any other index selects none.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSettingsTabControl(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).TabControlSettings
    End Function

    ''' <summary>
    ''' The returned GroupBoxDbPath can be passed to SetControlVisible, and hiding a container hides
    ''' every control inside it as well.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDbPathGroupBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).GroupBoxDbPath
    End Function

    ''' <summary>
    ''' Returns GroupBoxDbBackupPath in the same way as GetDbPathGroupBox.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDbBackupPathGroupBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).GroupBoxDbBackupPath
    End Function

    ''' <summary>
    ''' This accessor and the next three expose the form's timing choice fields, each reached by
    ''' late binding through the returned Object.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAskIfToStopAfterComboBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).ComboBoxAskIfToStopAfter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAskIfToSaveShorterTaskComboBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).cBoxAskIfToSaveTaskIfShorter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRemindToReportAfterComboBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).cBoxRemindToReportAfter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAutoSaveTaskMinutesComboBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).cBoxAutoSaveTaskMinutes
    End Function

    ''' <summary>
    ''' The currency choice and hour price fields come back uncast, so reading their values depends
    ''' on late binding in the caller.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDefaultCurrencyComboBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).cBoxDefaultCurrency
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDefaultHourPriceTextBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).txtBoxDefaultHourPrice
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTelTextBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).txtBoxTel
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFaxTextBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).txtBoxFax
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmailTextBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).txtBoxEmail
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetContactPersonTextBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).txtBoxContactPerson
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCellularTextBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).txtBoxCellular
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWebSiteTextBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).txtBoxWebSite
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBusinessNameTextBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).txtBoxBusinessName
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAddressTextBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).txtBoxAddress
    End Function

    ''' <summary>
    ''' From here through GetShowPrintingDateCheckBox, each accessor returns one of the check boxes
    ''' chosen by their chk names; the caller reads Checked or CheckState by late binding.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBusinessNameCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkBusinessName
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAddContactPersonCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkAddContactPerson
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAddAddressCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkAddAddress
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAddTelCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkAddTel
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAddFaxCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkAddFax
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAddEmailCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkAddEmail
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCellularCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkCellular
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAddLogoCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkAddLogo
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAddBusinessWebsiteCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkAddBusinessWebsite
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAddPrintedByCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkAddPrintedBy
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetShowPrintingDateCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkShowPrintingDate
    End Function

    ''' <summary>
    ''' btnBrowse and btnClearDatabase are returned so callers can hide them with SetControlVisible.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBrowseButton(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).btnBrowse
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClearDatabaseButton(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).btnClearDatabase
    End Function

    ''' <summary>
    ''' From here through GetUseFadeEffectCheckBox, each accessor returns one more check box field
    ''' of the form.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLoadAppAutoCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkLoadAppAuto
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetShowSwitchTaskCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkShowSwitchTask
    End Function

    ''' <summary>
    ''' chkVerifyPopupSound_CheckedChanged reads CheckState through this and copies it into
    ''' frmMain.FlagValue22.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetVerifyPopupSoundCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkVerifyPopupSound
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetShowOpenProjectsCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkShowOpenProjectsInRealTime
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMonthlyReminderCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkMonthlyReminder
    End Function

    ''' <summary>
    ''' Returns the field spelled chkUseFadeAffect.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetUseFadeEffectCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkUseFadeAffect
    End Function

    ''' <summary>
    ''' RadioButtonSundayTime and RadioButtonMondayTime are returned separately; each call reaches
    ''' only its own field.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSundayTimeRadioButton(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).RadioButtonSundayTime
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMondayTimeRadioButton(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).RadioButtonMondayTime
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetHidePriceInDialogsCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkHidePriceInDialogs
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyDefaultsGroupBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).GroupBoxCurrencyDefaults
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMinimizedDefaultActivityCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkMinimizedDefaultActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMinimizedDefaultExpensesCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkMinimizedDefaultExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMinimizedProjectViewDefaultCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).ChkMinimizedProjectViewDefault
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetShowOnlyOpenProjectsTasksCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkShowOnlyOpenProjectsTasks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetOneCurrencyModeExpensesCheckBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).chkOneCurrencyModeExpenses
    End Function

    ''' <summary>
    ''' The checked lists are returned uncast, so callers reach their items and checked state by
    ''' late binding.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetActivityNormalCheckedList(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).CheckedListBoxActivityNormal
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetActivityClientCheckedList(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).CheckedListBoxActivityClient
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesNormalCheckedList(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).CheckedListBoxExpensesNormal
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesClientCheckedList(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).CheckedListBoxExpensesClient
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsCheckedList(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).CheckedListBoxProjects
    End Function

    ''' <summary>
    ''' Returns CheckedListBoxProjectsMinimized; CheckedListBoxProjects is reached through
    ''' GetProjectsCheckedList instead.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksCheckedList(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).CheckedListBoxProjectsMinimized
    End Function

    ''' <summary>
    ''' The report and message labels returned from here can have their text changed through
    ''' SetLabelText.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectNormalReportLabel(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).lblProjectNormalReport
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectMinimizedReportLabel(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).lblProjectMinimizedReport
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectOtherSettingsGroupBox(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).GroupBoxProjectOtherSettings
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAccessProjectReportSettingsLabel(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).lblAccessProjectReportSettings
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMessageDatabaseAccessLabel(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).lblMessageDatabaseAccess
    End Function

    ''' <summary>
    ''' Menu items returned from here are ToolStripItems, not Controls, so their visibility has to
    ''' go through SetToolStripItemVisible; SetControlVisible would throw InvalidCastException on
    ''' them.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesToolStripMenuItem(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).ToolStripMenuItemEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPublicTasksToolStripMenuItem(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).ToolStripMenuItemPublicTasks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPrivateTasksToolStripMenuItem(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).ToolStripMenuItemPrivateTasks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsListToolStripMenuItem(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).ToolStripMenuItemProjectsList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNewProjectToolStripMenuItem(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).ToolStripMenuItemNewProject
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesTypesToolStripMenuItem(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).ToolStripMenuItemExpensesTypes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrenciesToolStripMenuItem(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).ToolStripMenuItemCurrencies
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientsToolStripMenuItem(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).ToolStripMenuItemClients
    End Function

    ''' <summary>
    ''' The separators are ToolStripItems too, and SetToolStripItemVisible shows or hides them in
    ''' the same way.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripSeparator2(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).ToolStripSeparator2
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripSeparator3(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).ToolStripSeparator3
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripSeparator4(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).ToolStripSeparator4
    End Function

    ''' <summary>
    ''' Returns the form's WeldaLioDbDataSet field; the next two accessors return its table adapter
    ''' fields in the same way.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWeldaLioDbDataSet(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).WeldaLioDbDataSet
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyTableAdapter(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).CurrencyTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesTableAdapter(target As Object) As Object
        Return DirectCast(target, frmApplicationSettings).EmployeesTableAdapter
    End Function

    ''' <summary>
    ''' Accepts any Control, not only fields of this form; setting Visible to False on a container
    ''' also hides the controls inside it.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlVisible(target As Object, value As Boolean)
        DirectCast(target, Control).Visible = value
    End Sub

    ''' <summary>
    ''' Handles the menu items and separators, which SetControlVisible cannot, since ToolStripItem
    ''' does not derive from Control.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetToolStripItemVisible(target As Object, value As Boolean)
        DirectCast(target, ToolStripItem).Visible = value
    End Sub

    ''' <summary>
    ''' DirectCast to String does no conversion, so value must be a String or Nothing; a number or
    ''' any other type throws InvalidCastException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetLabelText(target As Object, value As Object)
        DirectCast(target, Label).Text = DirectCast(value, String)
    End Sub

    ''' <summary>
    ''' The same String-only rule applies to fileName; the value set here is what the dialog shows
    ''' as the preset file name when it opens.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFileDialogFileName(dialog As Object, fileName As Object)
        DirectCast(dialog, FileDialog).FileName = DirectCast(fileName, String)
    End Sub

    ''' <summary>
    ''' Forwards to the form's own ApplyMenuPermissions, so code that holds the form as Object can
    ''' run it without a cast of its own.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ApplyUserPermissions(target As Object)
        DirectCast(target, frmApplicationSettings).ApplyMenuPermissions()
    End Sub
End Class
