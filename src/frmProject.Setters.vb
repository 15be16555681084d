' Handles a few input events of the project form and provides shared helpers that assign each of
' its control fields. The manager combo handlers rerun the employee fill and show any failure in a
' message box. The client and project selection combos capture the current text, run their reload,
' then write the text back, so the reload call must stay between those two steps. Each Set helper
' takes the form and the new control as Object and casts both, so a wrong type fails at run time
' rather than at compile time. The dispose, constant and type helpers each wrap one framework call
' or value.
#Region " Option Statements "

Option Explicit On
Option Strict On

#End Region

#Region " Imports "

Imports System.Data.OleDb

#End Region

Partial Public Class frmProject
    Inherits System.Windows.Forms.Form

#Region " Designer Generated Code "

    ''' <summary>
    ''' Runs the employee fill each time the list is opened. It hands FillEmployeesByManagerStatus
    ''' the table adapter and the employees table taken from this form's data set. The nested
    ''' getters run innermost first: the data set, then the table, with the adapter read before
    ''' both.
    ''' </summary>
    Private Sub cBoxProjectManager_DropDown(ByVal a As Object, ByVal e As EventArgs)
        Try
            FillEmployeesByManagerStatus(GetEmployeesTableAdapter(Me), GetEmployeesTable(GetWeldaLioDbDataSet(Me)))
        Catch ex As Exception
            ' Any exception, including one thrown by a getter, is shown only as its message and
            ' then dropped, so opening the list goes ahead even when the fill fails.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This does the same reload as cBoxProjectManager_DropDown. A change to one should be matched in the
    ''' other, or the two buttons would leave different employee lists.
    ''' </summary>
    Private Sub cBoxProjectManager_Enter(ByVal a As Object, ByVal e As EventArgs)
        Try
            FillEmployeesByManagerStatus(GetEmployeesTableAdapter(Me), GetEmployeesTable(GetWeldaLioDbDataSet(Me)))
        Catch ex As Exception
            ' Uses the same message-and-continue handling as the drop-down handler, so focus still
            ' enters the box when the fill fails.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the manager handlers, this has no Try block. An exception from the reload propagates
    ''' to the caller, and the restore step after it is skipped.
    ''' </summary>
    Private Sub cBoxClientName_DropDown(ByVal a As Object, ByVal e As EventArgs)
        Dim tmp As String

        ' The text is captured as a String before anything touches the list. It can be a partial
        ' or unlisted name the user has typed, not only a listed entry.
        tmp = CStr(GetComboText(GetClientNameComboBox(Me)))
        ' The reload sits between the capture and the restore because refilling a combo box's
        ' items can replace what its text box shows. Moving it after the restore would let the
        ' reload overwrite the user's text.
        InvokeUpdateProjectRows(Me)
        ' Writes the captured text back, so a typed value such as a half-entered client name
        ' survives the reload. If the reload threw, this line is never reached.
        SetComboBoxText(GetClientNameComboBox(Me), tmp)

    End Sub

    ''' <summary>
    ''' Uses the same capture, reload and restore order for the project selection list, with
    ''' InvokeLoadProjectFields instead of InvokeUpdateProjectRows.
    ''' </summary>
    Private Sub cBoxProjectsSelection_DropDown(ByVal a As Object, ByVal e As EventArgs)
        Dim tmp As String

        tmp = CStr(GetComboText(GetProjectsSelectionComboBox(Me)))
        ' This must run after tmp is read and before the text is set back, for the same reason as
        ' in cBoxClientName_DropDown.
        InvokeLoadProjectFields(Me)
        ' Restores the text read into tmp. With no Try block here either, an exception from
        ' InvokeLoadProjectFields skips this line and leaves the box as the reload left it.
        SetComboBoxText(GetProjectsSelectionComboBox(Me), tmp)

    End Sub

    Private Sub LinkLabelSetProjectIdAndOrder_LinkClicked(ByVal a As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        ' Looks up the project id and order form in the forms collection and makes it visible.
        ' Nothing from this form is passed to it here, and this handler returns as soon as the
        ' visibility is set.
        SetControlVisible(GetProjectIdAndOrderForm(GetFormsCollection()), True)

    End Sub

    Private Sub OnFormLoad(ByVal a As Object, ByVal e As EventArgs)

    End Sub

    Private Sub cBoxProjectManager_SelectedIndexChanged(ByVal a As Object, ByVal e As EventArgs)

        ' SelectedIndexChanged is raised for changes made by code or by a list refill as well as
        ' for user picks. Any of these hides the not-exist notice.
        SetControlVisible(GetLabelProjectManagerNotExist(Me), False)

    End Sub

    ''' <summary>
    ''' Does the same as cBoxProjectManager_SelectedIndexChanged, so the notice is cleared whichever of the two is clicked.
    ''' </summary>
    Private Sub cBoxProjectManager_TextChanged(ByVal a As Object, ByVal e As EventArgs)

        SetControlVisible(GetLabelProjectManagerNotExist(Me), False)

    End Sub

    Private Sub cBoxCurrency_TextChanged(ByVal a As Object, ByVal e As EventArgs)

        ' Raised on every change to the currency text, so each typed character, as well as each
        ' pick from the list, reruns the enabled-state update.
        InvokeUpdateControlEnabledState(Me)

    End Sub

    ''' <summary>
    ''' Disposes any object through its IDisposable interface. DirectCast throws
    ''' InvalidCastException when the argument does not implement IDisposable. A Nothing argument
    ''' passes the cast and then fails with NullReferenceException on the Dispose call.
    ''' </summary>
    Friend Shared Sub DisposeObject(ByVal a As Object)
        DirectCast(a, IDisposable).Dispose()
    End Sub

    ''' <summary>
    ''' Reaches the form's protected Dispose(Boolean), which this shared member can call because it
    ''' sits inside frmProject. Under the standard dispose pattern, True also releases managed
    ''' resources such as child controls, while False releases only unmanaged ones. An argument that
    ''' is not a frmProject throws InvalidCastException.
    ''' </summary>
    Friend Shared Sub DisposeForm(ByVal a As Object, ByVal e As Boolean)
        DirectCast(a, frmProject).Dispose(e)
    End Sub

    ''' <summary>
    ''' Returns a fixed value and reads no state, so calling it has no side effects.
    ''' </summary>
    Friend Shared Function ReturnTrue() As Boolean
        Return True
    End Function

    Friend Shared Function ReturnFalse() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Wraps Type.GetTypeFromHandle, turning a runtime handle, such as one produced by GetType,
    ''' back into its Type object.
    ''' </summary>
    Friend Shared Function GetTypeOfHandle(ByVal a As RuntimeTypeHandle) As Type
        Return Type.GetTypeFromHandle(a)
    End Function

    ''' <summary>
    ''' Every Set helper follows this shape: the first argument is cast to frmProject and the second
    ''' to the exact field type, then the field is replaced. DirectCast does no conversion, so a
    ''' wrong type throws InvalidCastException, while Nothing passes and leaves the field empty.
    ''' Only the field reference changes: the old control is neither removed from the form nor
    ''' disposed. LinkLabel derives from Label, so a LinkLabel passed here is accepted.
    ''' </summary>
    Friend Shared Sub SetLabel4(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).Label4 = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    ''' <summary>
    ''' The cast accepts a Button or any class derived from it. A CheckBox is a ButtonBase but not a
    ''' Button, so passing one here throws.
    ''' </summary>
    Friend Shared Sub SetBtnSave(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).btnSave = DirectCast(e, System.Windows.Forms.Button)
    End Sub

    Friend Shared Sub SetLabel3(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).Label3 = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    ''' <summary>
    ''' Only the panel reference is swapped. Child controls placed in the previous panel stay there
    ''' and are not moved into the new one.
    ''' </summary>
    Friend Shared Sub SetPanelPerHour(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).PanelPerHour = DirectCast(e, System.Windows.Forms.Panel)
    End Sub

    ''' <summary>
    ''' RichTextBox and TextBox both derive from TextBoxBase, but neither derives from the other, so
    ''' a RichTextBox passed to this TextBox setter throws InvalidCastException.
    ''' </summary>
    Friend Shared Sub SetTxtBoxPricePerHour(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).txtBoxPricePerHour = DirectCast(e, System.Windows.Forms.TextBox)
    End Sub

    Friend Shared Sub SetLblPerHourCurrency(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblPerHourCurrency = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetLblPriceTitle(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblPriceTitle = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetTxtEstimationTime(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).txtEstimationTime = DirectCast(e, System.Windows.Forms.TextBox)
    End Sub

    ''' <summary>
    ''' ComboBox setters accept only ComboBox or a subclass of it. Another list control, for example
    ''' a ListBox, fails the cast.
    ''' </summary>
    Friend Shared Sub SetCBoxProjectStatus(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).cBoxProjectStatus = DirectCast(e, System.Windows.Forms.ComboBox)
    End Sub

    Friend Shared Sub SetLblProjectStatusTitle(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblProjectStatusTitle = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetLabel12(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).Label12 = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetLblEstimatedProjectTimeTitle(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblEstimatedProjectTimeTitle = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetLblTimeLeftToEstimation(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblTimeLeftToEstimation = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    ''' <summary>
    ''' Same ComboBox cast as the status setter above.
    ''' </summary>
    Friend Shared Sub SetCBoxBillingType(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).cBoxBillingType = DirectCast(e, System.Windows.Forms.ComboBox)
    End Sub

    Friend Shared Sub SetLabel7(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).Label7 = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetTxtTotalTimeUntilNow(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).txtTotalTimeUntilNow = DirectCast(e, System.Windows.Forms.TextBox)
    End Sub

    Friend Shared Sub SetLabel1(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).Label1 = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetLblCurrency(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblCurrency = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    ''' <summary>
    ''' Replacing this field swaps the reference the form holds for its currency combo, under the
    ''' same cast rule as the other ComboBox setters.
    ''' </summary>
    Friend Shared Sub SetCBoxCurrency(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).cBoxCurrency = DirectCast(e, System.Windows.Forms.ComboBox)
    End Sub

    Friend Shared Sub SetTxtBoxTimeLeftToEstimation(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).txtBoxTimeLeftToEstimation = DirectCast(e, System.Windows.Forms.TextBox)
    End Sub

    Friend Shared Sub SetLabel9(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).Label9 = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetLblActualNow(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblActualNow = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetLabel10(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).Label10 = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetLblDeviationFromEstimation(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblDeviationFromEstimation = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetTxtBoxEstimationDeviation(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).txtBoxEstimationDeviation = DirectCast(e, System.Windows.Forms.TextBox)
    End Sub

    ''' <summary>
    ''' CheckBox is cast exactly. A RadioButton shares the ButtonBase parent but is not a CheckBox,
    ''' so it throws.
    ''' </summary>
    Friend Shared Sub SetChkAlertExceeds(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).chkAlertExceeds = DirectCast(e, System.Windows.Forms.CheckBox)
    End Sub

    ''' <summary>
    ''' The client combo box assigned here is the one whose text cBoxClientName_DropDown captures and
    ''' restores when it reads the client list through GetClientNameComboBox.
    ''' </summary>
    Friend Shared Sub SetCBoxClientName(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).cBoxClientName = DirectCast(e, System.Windows.Forms.ComboBox)
    End Sub

    Friend Shared Sub SetLblClientNameTitle(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblClientNameTitle = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetPictureBox1(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).PictureBox1 = DirectCast(e, System.Windows.Forms.PictureBox)
    End Sub

    ''' <summary>
    ''' A LinkLabel field rejects a plain Label, even though the Label setters above accept a
    ''' LinkLabel. The cast allows only the derived-to-base direction.
    ''' </summary>
    Friend Shared Sub SetLinkLabelClientsList(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).LinkLabelClientsList = DirectCast(e, System.Windows.Forms.LinkLabel)
    End Sub

    Friend Shared Sub SetPanelRetainer(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).PanelRetainer = DirectCast(e, System.Windows.Forms.Panel)
    End Sub

    Friend Shared Sub SetTextBoxRetainerPrice(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).textBoxRetainerPrice = DirectCast(e, System.Windows.Forms.TextBox)
    End Sub

    Friend Shared Sub SetLblRetainerCurrency(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblRetainerCurrency = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetComboBoxInterval(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ComboBoxInterval = DirectCast(e, System.Windows.Forms.ComboBox)
    End Sub

    Friend Shared Sub SetLblInterval(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblInterval = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetLblRetainer(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblRetainer = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    ''' <summary>
    ''' DateTimePicker setters require that exact control type. Passing a TextBox showing a date
    ''' fails the cast.
    ''' </summary>
    Friend Shared Sub SetDateTimePickerStatusDate(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).DateTimePickerStatusDate = DirectCast(e, System.Windows.Forms.DateTimePicker)
    End Sub

    Friend Shared Sub SetLabel6(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).Label6 = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetPanelFixedPrice(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).PanelFixedPrice = DirectCast(e, System.Windows.Forms.Panel)
    End Sub

    Friend Shared Sub SetTxtBoxFixedPrice(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).txtBoxFixedPrice = DirectCast(e, System.Windows.Forms.TextBox)
    End Sub

    Friend Shared Sub SetLblFixedPriceCurrency(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblFixedPriceCurrency = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetLblFixedPrice(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblFixedPrice = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetTextBoxTotalExpenses(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).TextBoxTotalExpenses = DirectCast(e, System.Windows.Forms.TextBox)
    End Sub

    Friend Shared Sub SetLblExpenses(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblExpenses = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    ''' <summary>
    ''' Same DateTimePicker rule as the status date setter.
    ''' </summary>
    Friend Shared Sub SetDatePickerStartDate(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).DatePickerStartDate = DirectCast(e, System.Windows.Forms.DateTimePicker)
    End Sub

    Friend Shared Sub SetLblCreationDate(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblCreationDate = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    ''' <summary>
    ''' The project selection combo box assigned here is the one whose text cBoxProjectsSelection_DropDown
    ''' captures and restores when it reads the project list through GetProjectsSelectionComboBox.
    ''' </summary>
    Friend Shared Sub SetCBoxProjectsSelection(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).cBoxProjectsSelection = DirectCast(e, System.Windows.Forms.ComboBox)
    End Sub

    Friend Shared Sub SetLinkLabelCurrencyList(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).LinkLabelCurrencyList = DirectCast(e, System.Windows.Forms.LinkLabel)
    End Sub

    ''' <summary>
    ''' This field is typed RichTextBox, so here a plain TextBox is the argument that fails the
    ''' cast, the reverse of the TextBox setters.
    ''' </summary>
    Friend Shared Sub SetRichTextBoxRemarks(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).RichTextBoxRemarks = DirectCast(e, System.Windows.Forms.RichTextBox)
    End Sub

    Friend Shared Sub SetLblRemarks(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblRemarks = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetLblExpensesCurrency(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblExpensesCurrency = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    ''' <summary>
    ''' ToolTip is a component, not a control, and the cast checks only that the argument is a
    ''' ToolTip. It does not check whether the ToolTip is attached to any control.
    ''' </summary>
    Friend Shared Sub SetToolTip1(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolTip1 = DirectCast(e, System.Windows.Forms.ToolTip)
    End Sub

    Friend Shared Sub SetPanel1(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).Panel1 = DirectCast(e, System.Windows.Forms.Panel)
    End Sub

    ''' <summary>
    ''' ContextMenuStrip is cast exactly. A MenuStrip shares the ToolStrip base but is not a
    ''' ContextMenuStrip, so it throws.
    ''' </summary>
    Friend Shared Sub SetContextMenuStrip1(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ContextMenuStrip1 = DirectCast(e, System.Windows.Forms.ContextMenuStrip)
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem is a ToolStripItem, not a Control, so a Control of any kind fails this
    ''' cast.
    ''' </summary>
    Friend Shared Sub SetToolStripMenuItemRealTime(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripMenuItemRealTime = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    ''' <summary>
    ''' ToolStripSeparator and ToolStripMenuItem are sibling ToolStripItem types. Passing a menu
    ''' item to a separator setter, or the reverse, throws InvalidCastException.
    ''' </summary>
    Friend Shared Sub SetToolStripSeparator1(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripSeparator1 = DirectCast(e, System.Windows.Forms.ToolStripSeparator)
    End Sub

    Friend Shared Sub SetToolStripMenuItemActivityReport(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripMenuItemActivityReport = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    Friend Shared Sub SetToolStripMenuItemExpensesReport(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripMenuItemExpensesReport = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    Friend Shared Sub SetToolStripMenuItemProjectsList(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripMenuItemProjectsList = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    Friend Shared Sub SetToolStripSeparator2(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripSeparator2 = DirectCast(e, System.Windows.Forms.ToolStripSeparator)
    End Sub

    Friend Shared Sub SetToolStripMenuItemNewProject(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripMenuItemNewProject = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    Friend Shared Sub SetToolStripSeparator3(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripSeparator3 = DirectCast(e, System.Windows.Forms.ToolStripSeparator)
    End Sub

    Friend Shared Sub SetToolStripMenuItemPrivateTasks(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripMenuItemPrivateTasks = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    Friend Shared Sub SetToolStripMenuItemPublicTasks(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripMenuItemPublicTasks = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    Friend Shared Sub SetToolStripMenuItemExpenses(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripMenuItemExpenses = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    Friend Shared Sub SetAutoRemarksToolStripMenuItem(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).AutoRemarksToolStripMenuItem = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    Friend Shared Sub SetToolStripMenuItemCurrencies(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripMenuItemCurrencies = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    Friend Shared Sub SetToolStripMenuItemClients(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripMenuItemClients = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    Friend Shared Sub SetToolStripMenuItemEmployees(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripMenuItemEmployees = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    Friend Shared Sub SetEmployeesListToolStripMenuItem(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).EmployeesListToolStripMenuItem = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    Friend Shared Sub SetEmployeesRatesToolStripMenuItem(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).EmployeesRatesToolStripMenuItem = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    Friend Shared Sub SetEmployeesTasksToolStripMenuItem(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).EmployeesTasksToolStripMenuItem = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    Friend Shared Sub SetAssignEmployeesToProjectsToolStripMenuItem(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).AssignEmployeesToProjectsToolStripMenuItem = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    Friend Shared Sub SetToolStripSeparator4(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripSeparator4 = DirectCast(e, System.Windows.Forms.ToolStripSeparator)
    End Sub

    Friend Shared Sub SetToolStripMenuItemApplicationSettings(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripMenuItemApplicationSettings = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    Friend Shared Sub SetToolStripSeparator5(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripSeparator5 = DirectCast(e, System.Windows.Forms.ToolStripSeparator)
    End Sub

    Friend Shared Sub SetToolStripMenuItemHelp(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripMenuItemHelp = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    Friend Shared Sub SetToolStripSeparator6(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripSeparator6 = DirectCast(e, System.Windows.Forms.ToolStripSeparator)
    End Sub

    Friend Shared Sub SetToolStripMenuItemExit(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ToolStripMenuItemExit = DirectCast(e, System.Windows.Forms.ToolStripMenuItem)
    End Sub

    Friend Shared Sub SetLblProjectManager(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblProjectManager = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    ''' <summary>
    ''' Replaces the manager combo reference under the same ComboBox cast rule as the other combo
    ''' setters.
    ''' </summary>
    Friend Shared Sub SetCBoxProjectManager(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).cBoxProjectManager = DirectCast(e, System.Windows.Forms.ComboBox)
    End Sub

    ''' <summary>
    ''' Same LinkLabel-only rule as SetLinkLabelClientsList.
    ''' </summary>
    Friend Shared Sub SetLinkLabelSetProjectIdAndOrder(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).LinkLabelSetProjectIdAndOrder = DirectCast(e, System.Windows.Forms.LinkLabel)
    End Sub

    Friend Shared Sub SetLabelNoTotalToShow(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).LabelNoTotalToShow = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    ''' <summary>
    ''' BindingSource is a component rather than a control. Replacing this reference does not move
    ''' any bindings that were made through the previous BindingSource.
    ''' </summary>
    Friend Shared Sub SetProjectsGroupsBindingSource(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).ProjectsGroupsBindingSource = DirectCast(e, System.Windows.Forms.BindingSource)
    End Sub

    ''' <summary>
    ''' The label assigned here is the one cBoxProjectManager_SelectedIndexChanged and cBoxProjectManager_TextChanged hide when they
    ''' reach it through GetLabelProjectManagerNotExist.
    ''' </summary>
    Friend Shared Sub SetLabelProjectManagerNotExist(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).LabelProjectManagerNotExist = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetLabelBilling(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).LabelBilling = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    ''' <summary>
    ''' Keeps the field name TextBoxTotaBilling exactly as declared. Renaming this setter or the
    ''' field requires matching every caller that uses that name.
    ''' </summary>
    Friend Shared Sub SetTextBoxTotaBilling(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).TextBoxTotaBilling = DirectCast(e, System.Windows.Forms.TextBox)
    End Sub

    Friend Shared Sub SetLblBillingCurrency(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblBillingCurrency = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetLabelBalance(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).LabelBalance = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    Friend Shared Sub SetLblBalanceCurrency(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).lblBalanceCurrency = DirectCast(e, System.Windows.Forms.Label)
    End Sub

    ''' <summary>
    ''' The last setter follows the same TextBox cast. A RichTextBox or a Label passed here throws
    ''' rather than being converted.
    ''' </summary>
    Friend Shared Sub SetTextBoxBalance(ByVal a As Object, ByVal e As Object)
        DirectCast(a, frmProject).TextBoxBalance = DirectCast(e, System.Windows.Forms.TextBox)
    End Sub

#End Region

End Class
