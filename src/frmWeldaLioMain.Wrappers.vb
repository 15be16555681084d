Option Strict Off
Option Explicit On
Imports System.Runtime.CompilerServices

Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ' Accessors for the form's own controls (GetX(form) returns the field X).
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetActivateWeldaLioMenuItem(form As Object) As Object
        ' The accessors from here to the helper section all follow one pattern. DirectCast makes
        ' the argument be the main form class or a subclass of it, so any other object throws
        ' InvalidCastException. Nothing casts to Nothing, and reading the field then throws
        ' NullReferenceException. The field comes back typed as Object, so a caller must cast it
        ' or bind late. NoInlining stops the JIT from folding the wrapper into its caller, so it
        ' stays a separate frame in stack traces.
        Return DirectCast(form, frmWeldaLioMain).ToolStripMenuItemActivateWeldaLio
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBillingProjectsComboBox(form As Object) As Object
        ' This is the same control that the BillingProjectsComboBox property near the end of the
        ' class returns. That property gives it typed as ComboBox, so an instance caller needs no
        ' cast.
        Return DirectCast(form, frmWeldaLioMain).cBoxBillingProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBillingTitleActivityLabel(form As Object) As Object
        ' The helpers below that take a label cast to Label or Control. This object must be a
        ' Label for SetLabelText or GetLabelText, or those casts throw.
        Return DirectCast(form, frmWeldaLioMain).lblBillingTitleActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBillingTypeActivityCheckBox(form As Object) As Object
        ' This field is also exposed, typed as CheckBox, by the BillingTypeActivityCheckBox
        ' property. When the object is passed to IsCheckBoxChecked or SetChecked, it must be a
        ' CheckBox.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxBillingTypeActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBillingTypeActivityComboBox(form As Object) As Object
        ' The BillingTypeActivityComboBox property returns this same field typed as ComboBox. The
        ' combo helpers further down, such as GetComboSelectedItem, cast their argument to
        ' ComboBox.
        Return DirectCast(form, frmWeldaLioMain).ComboBoxBillingTypeActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBillingTypeLabel(form As Object) As Object
        ' This is a different field from lblBillingTitleActivity, which the accessor two methods
        ' above returns, even though both names refer to billing.
        Return DirectCast(form, frmWeldaLioMain).lblBillingType
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetButtonResizeExpensesReports(form As Object) As Object
        ' It is returned as Object. To hide it or grey it out, pass it to SetControlVisible or
        ' SetControlEnabled, which cast to Control.
        Return DirectCast(form, frmWeldaLioMain).ButtonResizeExpensesReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBuyWeldaLioMenuItem(form As Object) As Object
        ' This is the Buy menu item field. SetItemVisible and SetMenuItemEnabled accept it only if
        ' it derives from ToolStripItem.
        Return DirectCast(form, frmWeldaLioMain).ToolStripMenuItemBuyWeldaLio
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetByBillingProjectsCheckBox(form As Object) As Object
        ' The ByBillingProjectsCheckBox property returns this same field typed as CheckBox.
        Return DirectCast(form, frmWeldaLioMain).chkByBillingProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetByCurrencyActivityCheckBox(form As Object) As Object
        ' This returns CheckBoxByCurrencyActivity. It is not the expenses currency check box that
        ' the next accessor and three later ones return.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxByCurrencyActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetByCurrencyExpensesCheckBox(form As Object) As Object
        ' This returns CheckBoxByCurrencyExpenses. GetCheckBoxCurrency, GetChkByCurrencyExpenses
        ' and GetCurrencyFilterControl return the same field, so a change made through any of the
        ' four is seen through the others.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxByCurrencyExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetByEmployeeActivityCheckBox(form As Object) As Object
        ' The ByEmployeeActivityCheckBox property returns this same field typed as CheckBox.
        Return DirectCast(form, frmWeldaLioMain).chkByEmployeeActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCBoxClientsListExpenses(form As Object) As Object
        ' This returns the expenses clients combo field. It is a different field from
        ' cBoxClientsNameProjects and ComboBoxClientNameActivity, which other accessors return.
        Return DirectCast(form, frmWeldaLioMain).cBoxClientsListExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCBoxEmployeeExpenses(form As Object) As Object
        ' This returns cBoxEmployeeExpenses, which is separate from ComboBoxEmployeeActivity,
        ' returned by GetEmployeeActivityComboBox.
        Return DirectCast(form, frmWeldaLioMain).cBoxEmployeeExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCBoxPeriodManagement(form As Object) As Object
        ' This returns cBoxPeriodManagement, the period combo used with the management date
        ' pickers that GetDateTimePickerManagementFrom and GetDateTimePickerManagementTo return.
        Return DirectCast(form, frmWeldaLioMain).cBoxPeriodManagement
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCBoxProjects(form As Object) As Object
        ' Despite the short name, this returns ComboBoxProjectsActivity.
        ' GetProjectActivityComboBox and the CBoxProjectsActivity and ProjectActivityComboBox
        ' properties return the same control.
        Return DirectCast(form, frmWeldaLioMain).ComboBoxProjectsActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCBoxProjectsExpenses(form As Object) As Object
        ' This returns cBoxProjectsExpenses, which is separate from the activity projects combo
        ' that the accessor above returns.
        Return DirectCast(form, frmWeldaLioMain).cBoxProjectsExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetChangeHeightActivityPanelButton(form As Object) As Object
        ' This returns ButtonChangeHeightActivityPanel. The panel height toggles near the end of
        ' the class run separate form methods, not this button.
        Return DirectCast(form, frmWeldaLioMain).ButtonChangeHeightActivityPanel
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetChangeHeightProjectsButton(form As Object) As Object
        ' This returns ButtonChangeHeightProjectsPanel, which is separate from the activity panel
        ' button that the accessor above returns.
        Return DirectCast(form, frmWeldaLioMain).ButtonChangeHeightProjectsPanel
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxByRemarkExpenses(form As Object) As Object
        ' This returns the remark filter check box for expenses. GetTextBoxRemarkExpenses returns
        ' its companion text box.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxByRemarkExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxBySupplierExpenses(form As Object) As Object
        ' This returns the supplier filter check box for expenses. GetTextBoxSupplierExpenses
        ' returns its companion text box.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxBySupplierExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxCurrency(form As Object) As Object
        ' This is one of four accessors that return CheckBoxByCurrencyExpenses; the others are
        ' GetByCurrencyExpensesCheckBox, GetChkByCurrencyExpenses and GetCurrencyFilterControl.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxByCurrencyExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxHideShowColumnsEmployeeHours(form As Object) As Object
        ' This returns the column toggle for the employees hours grid. SetColumnVisible further
        ' down is the helper that changes a single grid column.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHideShowColumnsEmployeeHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxHideShowColumnsEmployeesBilling(form As Object) As Object
        ' This returns the column toggle for the employees billing grid.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHideShowColumnsEmployeesBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxHideShowColumnsEmployeesExpenses(form As Object) As Object
        ' This returns the column toggle for the employees expenses grid.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHideShowColumnsEmployeesExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxHideShowColumnsProjectsExpenses(form As Object) As Object
        ' This returns the column toggle for the projects expenses grid.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHideShowColumnsProjectsExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxHideShowColumnsProjectsHours(form As Object) As Object
        ' This returns the column toggle for the projects hours grid.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHideShowColumnsProjectsHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxHighlightBillingDaysEmployees(form As Object) As Object
        ' This returns the billing-days highlight check box on the employees side. Its projects
        ' counterpart comes from GetHighlightBillingDaysProjectsCheckBox.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHighlightBillingDaysEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxHighlightExpensesEmployeesExpenses(form As Object) As Object
        ' This returns the expenses highlight check box for the employees expenses view.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHighlightExpensesEmployeesExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxHighlightExpensesProjectsExpenses(form As Object) As Object
        ' This returns the expenses highlight check box for the projects expenses view.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHighlightExpensesProjectsExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxHighlightLessThanEmployeesHours(form As Object) As Object
        ' This returns the less-than highlight check box for employees hours. Its threshold text
        ' box comes from GetTextBoxLessThanEmployeesHours.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHighlightLessThanEmployeesHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxHighlightLessThanProjectsHours(form As Object) As Object
        ' This returns the less-than highlight check box for projects hours. Its threshold text
        ' box comes from GetTextBoxLessThanProjectsHours.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHighlightLessThanProjectsHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxHighlightMoreThanEmployeesHours(form As Object) As Object
        ' This returns the more-than highlight check box for employees hours. Its threshold text
        ' box comes from GetTextBoxMoreThanEmployeesHours.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHighlightMoreThanEmployeesHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxHighlightMoreThanProjectsHours(form As Object) As Object
        ' This returns the more-than highlight check box for projects hours. Its threshold text
        ' box comes from GetTextBoxMoreThanProjectsHours.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHighlightMoreThanProjectsHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxHighlightWeekendsEmployeesExpenses(form As Object) As Object
        ' This returns the weekend highlight check box for employees expenses. GetWeekendColor is
        ' the color helper whose name matches.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHighlightWeekendsEmployeesExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxHighlightWeekendsProjectsExpenses(form As Object) As Object
        ' This returns the weekend highlight check box for projects expenses.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHighlightWeekendsProjectsExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxHighlightWorkDaysEmployeesHours(form As Object) As Object
        ' This returns the work-days highlight check box for employees hours.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHighlightWorkDaysEmployeesHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxHighlightWorkDaysProjectsHours(form As Object) As Object
        ' This returns the work-days highlight check box for projects hours.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHighlightWorkDaysProjectsHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxHilightBillingLessEmployees(form As Object) As Object
        ' The field name is spelled Hilight, and the accessor keeps that spelling. Its projects
        ' counterpart comes from GetHighlightBillingLessProjectsCheckBox.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHilightBillingLessEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxHilightBillingMoreEmployees(form As Object) As Object
        ' This returns the billing more-than check box for employees, also spelled Hilight. Its
        ' threshold text box comes from GetTextBoxMoreThanEmployeesBilling.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHilightBillingMoreEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxLessThanEmployeesExpenses(form As Object) As Object
        ' This returns the expenses less-than check box for employees. Its threshold text box
        ' comes from GetTextBoxLessThanEmployeesExpenses.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxLessThanEmployeesExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxLessThanProjectsExpenses(form As Object) As Object
        ' This returns the expenses less-than check box for projects. Its threshold text box comes
        ' from GetTextBoxLessThanProjectsExpenses.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxLessThanProjectsExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxMoreThanEmployeesExpenses(form As Object) As Object
        ' This returns the expenses more-than check box for employees. Its threshold text box
        ' comes from GetTextBoxMoreThanEmployeesExpenses.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxMoreThanEmployeesExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCheckBoxMoreThanProjectsExpenses(form As Object) As Object
        ' This returns the expenses more-than check box for projects. Its threshold text box comes
        ' from GetTextBoxMoreThanProjectsExpenses.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxMoreThanProjectsExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetChkByClientExpenses(form As Object) As Object
        ' This returns the by-client filter check box for expenses. The matching combo comes from
        ' GetCBoxClientsListExpenses.
        Return DirectCast(form, frmWeldaLioMain).chkByClientExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetChkByCurrencyExpenses(form As Object) As Object
        ' This returns CheckBoxByCurrencyExpenses, the same field as three other accessors, not a
        ' separate chk-prefixed field.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxByCurrencyExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetChkByEmployeeExpenses(form As Object) As Object
        ' This returns the by-employee filter check box for expenses. The matching combo comes
        ' from GetCBoxEmployeeExpenses.
        Return DirectCast(form, frmWeldaLioMain).chkByEmployeeExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetChkByExpenseExpenses(form As Object) As Object
        ' This returns the by-expense-type filter check box. The matching combo comes from
        ' GetComboBoxExpensesTypes.
        Return DirectCast(form, frmWeldaLioMain).chkByExpenseExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetChkByProjectsExpenses(form As Object) As Object
        ' This returns the by-project filter check box for expenses. The matching combo comes from
        ' GetCBoxProjectsExpenses.
        Return DirectCast(form, frmWeldaLioMain).chkByProjectsExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetChkClientReportModeExpenses(form As Object) As Object
        ' This returns the client report mode check box for expenses. The activity view has its
        ' own, returned by GetClientReportModeActivityCheckBox.
        Return DirectCast(form, frmWeldaLioMain).chkClientReportModeExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetChkOneCurrencyModeExpenses(form As Object) As Object
        ' This returns the one-currency check box on the main form. GetCurrencyModeCheckBox reads
        ' a field with the same name from the settings form instead, which is a different control.
        Return DirectCast(form, frmWeldaLioMain).chkOneCurrencyModeExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientNameActivityComboBox(form As Object) As Object
        ' The ClientNameActivityComboBox property returns this same field typed as ComboBox.
        Return DirectCast(form, frmWeldaLioMain).ComboBoxClientNameActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientNameProjectsCheckBox(form As Object) As Object
        ' The ClientNameProjectsCheckBox property returns this same field typed as CheckBox.
        Return DirectCast(form, frmWeldaLioMain).chkClientNameProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientReportModeActivityCheckBox(form As Object) As Object
        ' This returns the client report mode check box for the activity view.
        ' ApplyActivityClientMode further down calls the form method whose name matches this
        ' setting.
        Return DirectCast(form, frmWeldaLioMain).chkClientReportModeActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientsNameProjectsComboBox(form As Object) As Object
        ' The ClientsNameProjectsComboBox property returns this same field typed as ComboBox.
        Return DirectCast(form, frmWeldaLioMain).cBoxClientsNameProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientsTableAdapter(form As Object) As Object
        ' FillClientsTable and GetClientsAdapterSource both cast their argument to the typed
        ' clients adapter, so this object must be one for them to succeed.
        Return DirectCast(form, frmWeldaLioMain).ClientsTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboBoxCurrencyExpenses(form As Object) As Object
        ' This returns the currency combo for expenses. The activity view's currency combo comes
        ' from GetCurrencyActivityComboBox.
        Return DirectCast(form, frmWeldaLioMain).ComboBoxCurrencyExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboBoxExpensesTypes(form As Object) As Object
        ' This returns the expense-type combo that pairs with the check box from
        ' GetChkByExpenseExpenses.
        Return DirectCast(form, frmWeldaLioMain).ComboBoxExpensesTypes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboBoxPeriodExpenses(form As Object) As Object
        ' This returns the period combo for expenses. The activity and projects views have their
        ' own, returned by GetPeriodActivityComboBox and GetPeriodProjectsComboBox.
        Return DirectCast(form, frmWeldaLioMain).ComboBoxPeriodExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboBoxReportTypeExpenses(form As Object) As Object
        ' This returns the report type combo for expenses. The activity view's report type combo
        ' comes from GetReportTypeActivityComboBox.
        Return DirectCast(form, frmWeldaLioMain).ComboBoxReportTypeExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetContextMenuStripActivityTable(form As Object) As Object
        ' This returns the context menu for the activity table. GetToolStripItems accepts any
        ' ToolStrip, and ContextMenuStrip derives from ToolStrip, so its items can be reached that
        ' way.
        Return DirectCast(form, frmWeldaLioMain).ContextMenuStripActivityTable
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetContextMenuStripGeneral(form As Object) As Object
        ' This returns the general context menu field, which is separate from the activity table
        ' menu returned above.
        Return DirectCast(form, frmWeldaLioMain).ContextMenuStripGeneral
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlExpensesListOptions(form As Object) As Object
        ' This returns PanelOptionsExpensesList. GetPanelExpensesByDates, GetPanelOptionsExpenses,
        ' GetPanelOptionsExpensesListByDates and GetPanelOptionsMonthlyExpenses return the same
        ' panel, so hiding it through one name hides it for all.
        Return DirectCast(form, frmWeldaLioMain).PanelOptionsExpensesList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrenciesMenuItem(form As Object) As Object
        ' This returns CurrenciesToolStripMenuItem. The ToolStripMenuItemSuppliers property
        ' returns a different field, ToolStripMenuItemCurrencies.
        Return DirectCast(form, frmWeldaLioMain).CurrenciesToolStripMenuItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyActivityComboBox(form As Object) As Object
        ' The CurrencyActivityComboBox property returns this same field typed as ComboBox.
        Return DirectCast(form, frmWeldaLioMain).ComboBoxCurrencyActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyActivityLabel(form As Object) As Object
        ' This returns the currency caption label of the activity view.
        Return DirectCast(form, frmWeldaLioMain).lblCurrencyActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyEmployeesAverageDailyBillingLabel(form As Object) As Object
        ' The field name is spelled Avarege, and the accessor keeps that spelling. The projects
        ' counterpart comes from GetCurrencyProjectsAverageDailyBillingLabel.
        Return DirectCast(form, frmWeldaLioMain).LabelCurrencyEmployeesAvaregeDailyBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyFilterControl(form As Object) As Object
        ' This is the fourth accessor for CheckBoxByCurrencyExpenses. The control is the same one
        ' the other three return.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxByCurrencyExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyProjectsAverageDailyBillingLabel(form As Object) As Object
        ' This returns the projects daily billing currency label, whose field name is also spelled
        ' Avarege.
        Return DirectCast(form, frmWeldaLioMain).LabelCurrencyProjectsAvaregeDailyBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyTableAdapter(form As Object) As Object
        ' FillCurrency and ReadCurrencyValue cast their argument to the typed currency adapter, so
        ' this object must be one for them to succeed.
        Return DirectCast(form, frmWeldaLioMain).CurrencyTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDailyAverageEmployeesBillingLabel(form As Object) As Object
        ' This returns the daily average caption label for employees billing. Its value text box
        ' comes from the next accessor.
        Return DirectCast(form, frmWeldaLioMain).LabelDailyAverageEmployeesBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDailyAverageEmployeesBillingTextBox(form As Object) As Object
        ' This returns the text box that displays the employees daily billing average.
        ' SetTextBoxText raises its TextChanged event when it changes the text.
        Return DirectCast(form, frmWeldaLioMain).TextBoxDailyAverageEmployeesBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDailyAverageEmployeesMonthlyHoursLabel(form As Object) As Object
        ' This returns the daily average caption label for employees monthly hours.
        Return DirectCast(form, frmWeldaLioMain).LabelDailyAverageEmployeesMonthlyHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDailyAverageEmployeesMonthlyHoursTextBox(form As Object) As Object
        ' This returns the text box for the employees monthly hours daily average.
        Return DirectCast(form, frmWeldaLioMain).TextBoxDailyAverageEmployeesMonthlyHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDailyAverageHoursProjectTextBox(form As Object) As Object
        ' This returns the text box for the projects hours daily average.
        Return DirectCast(form, frmWeldaLioMain).TextBoxDailyAverageHoursProject
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDailyAverageProjectsBillingTextBox(form As Object) As Object
        ' This returns the text box for the projects billing daily average.
        Return DirectCast(form, frmWeldaLioMain).TextBoxDailyAverageProjectsBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewActivity(form As Object) As Object
        ' This returns the activity grid. The grid helpers further down, such as GetGridRows and
        ' SetGridDataSource, cast it to DataGridView.
        Return DirectCast(form, frmWeldaLioMain).DataGridViewActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewEmployeesBilling(form As Object) As Object
        ' This returns the employees billing grid.
        Return DirectCast(form, frmWeldaLioMain).DataGridViewEmployeesBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewEmployeesExpenses(form As Object) As Object
        ' This returns the employees expenses grid. The form method that
        ' BuildEmployeesExpensesGrid calls has a name that matches it.
        Return DirectCast(form, frmWeldaLioMain).DataGridViewEmployeesExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewEmployeesHours(form As Object) As Object
        ' This returns the employees hours grid.
        Return DirectCast(form, frmWeldaLioMain).DataGridViewEmployeesHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewExpenses(form As Object) As Object
        ' This returns the expenses list grid. It is a different field from the two monthly
        ' expenses grids.
        Return DirectCast(form, frmWeldaLioMain).DataGridViewExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewProjects(form As Object) As Object
        ' This returns the projects list grid. The label shown when it has no rows comes from
        ' GetNoProjectsListGridLabel.
        Return DirectCast(form, frmWeldaLioMain).DataGridViewProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewProjectsBilling(form As Object) As Object
        ' This returns the projects billing grid.
        Return DirectCast(form, frmWeldaLioMain).DataGridViewProjectsBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewProjectsExpenses(form As Object) As Object
        ' This returns the projects expenses grid. The form method that BuildProjectsExpensesGrid
        ' calls has a name that matches it.
        Return DirectCast(form, frmWeldaLioMain).DataGridViewProjectsExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataGridViewProjectsHours(form As Object) As Object
        ' This returns the projects hours grid.
        Return DirectCast(form, frmWeldaLioMain).DataGridViewProjectsHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDateTimePickerExpensesFrom(form As Object) As Object
        ' This returns the expenses start picker. GetPickerValue reads its Value and
        ' SetPickerValue writes it.
        Return DirectCast(form, frmWeldaLioMain).DateTimePickerExpensesFrom
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDateTimePickerExpensesTo(form As Object) As Object
        ' This returns the expenses end picker. The code does not relate it to the start picker,
        ' so any ordering check has to happen elsewhere.
        Return DirectCast(form, frmWeldaLioMain).DateTimePickerExpensesTo
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDateTimePickerManagementFrom(form As Object) As Object
        ' This returns the management start picker, which pairs with the cBoxPeriodManagement
        ' combo.
        Return DirectCast(form, frmWeldaLioMain).DateTimePickerManagementFrom
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDateTimePickerManagementTo(form As Object) As Object
        ' This returns the management end picker.
        Return DirectCast(form, frmWeldaLioMain).DateTimePickerManagementTo
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDaysEmployeesBillingLabel(form As Object) As Object
        ' This returns the days caption label for employees billing.
        Return DirectCast(form, frmWeldaLioMain).LabelDaysEmployeesBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDaysEmployeesBillingTextBox(form As Object) As Object
        ' This returns the text box that shows the day count for employees billing.
        Return DirectCast(form, frmWeldaLioMain).TextBoxDaysEmployeesBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDaysEmployeesLabel(form As Object) As Object
        ' This returns LabelDaysEmployees, which is separate from LabelDaysEmployeesBilling,
        ' returned just above.
        Return DirectCast(form, frmWeldaLioMain).LabelDaysEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDaysProjectsBillingTextBox(form As Object) As Object
        ' This returns the days text box for projects billing.
        Return DirectCast(form, frmWeldaLioMain).TextBoxDaysProjectsBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDeleteProjectLink(form As Object) As Object
        ' This returns the delete-project link. DeleteSelectedProject further down calls the
        ' form's DeleteProject method directly, without going through this link.
        Return DirectCast(form, frmWeldaLioMain).LinkDeleteProject
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDeleteProjectsTableMenuItem(form As Object) As Object
        ' This returns the delete menu item for the projects table.
        Return DirectCast(form, frmWeldaLioMain).ToolStripMenuItemDeleteProjectsTable
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEditClientsListMenuItem(form As Object) As Object
        ' This returns the menu item that edits the clients list.
        Return DirectCast(form, frmWeldaLioMain).EditClientsListToolStripMenuItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeeActivityComboBox(form As Object) As Object
        ' The EmployeeActivityComboBox property returns this same field typed as ComboBox.
        Return DirectCast(form, frmWeldaLioMain).ComboBoxEmployeeActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesMenuItem(form As Object) As Object
        ' The EmployeesMenuItem property returns this same field typed as ToolStripMenuItem.
        Return DirectCast(form, frmWeldaLioMain).EmployeesToolStripMenuItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesTableAdapter1(form As Object) As Object
        ' The field name ends in 1. The employees Fill helpers and GetEmployeesAdapterSource cast
        ' their argument to the typed employees adapter.
        Return DirectCast(form, frmWeldaLioMain).EmployeesTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesTotalBillingLabel(form As Object) As Object
        ' This returns the employees total billing caption label.
        Return DirectCast(form, frmWeldaLioMain).LabelEmployeesTotalBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesTypesMenuItem(form As Object) As Object
        ' This returns the menu item for expense types.
        Return DirectCast(form, frmWeldaLioMain).ExpensesTypesToolStripMenuItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesTypesTableAdapter(form As Object) As Object
        ' FillExpensesTypesTable and GetExpensesTypesAdapterSource cast their argument to the
        ' typed expense types adapter.
        Return DirectCast(form, frmWeldaLioMain).ExpensesTypesTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExportReportDataToolStripMenuItem(form As Object) As Object
        ' The menu item name matches the form method that the BuildExportLines wrapper calls
        ' further down.
        Return DirectCast(form, frmWeldaLioMain).ExportReportDataToolStripMenuItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFileSystemWatcherMdbReports(form As Object) As Object
        ' This returns a file system watcher field. No helper in this class starts or stops it.
        Return DirectCast(form, frmWeldaLioMain).FileSystemWatcherMdbReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFirstMessageControl(form As Object) As Object
        ' This returns LabelMessageNotBeforeOrAfterEmployeeExpenses, the same field as
        ' GetLabelNoExpensesMessage. The projects message label comes from
        ' GetSecondMessageControl.
        Return DirectCast(form, frmWeldaLioMain).LabelMessageNotBeforeOrAfterEmployeeExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGroupBoxActivityReportDefinition(form As Object) As Object
        ' This returns the activity report definition group box.
        Return DirectCast(form, frmWeldaLioMain).GroupBoxActivityReportDefinition
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGroupBoxExpensesReportsDefinition(form As Object) As Object
        ' This returns the expenses report definition group box.
        Return DirectCast(form, frmWeldaLioMain).GroupBoxExpensesReportsDefinition
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGroupBoxProjectsReportDefinition(form As Object) As Object
        ' This returns the projects report definition group box.
        Return DirectCast(form, frmWeldaLioMain).GroupBoxProjectsReportDefinition
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetHideShowColumnsProjectsBillingCheckBox(form As Object) As Object
        ' This returns the column toggle for the projects billing grid.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHideShowColumnsProjectsBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetHighlightBillingDaysProjectsCheckBox(form As Object) As Object
        ' This returns the billing-days highlight check box for projects.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHighlightBillingDaysProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetHighlightBillingLessProjectsCheckBox(form As Object) As Object
        ' The accessor name says Highlight, but the field it returns is spelled Hilight.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHilightBillingLessProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetHighlightBillingLessProjectsLabel(form As Object) As Object
        ' This returns the label next to the projects billing less-than check box.
        Return DirectCast(form, frmWeldaLioMain).LabelHighlightBillingLessProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetHighlightBillingMoreProjectsCheckBox(form As Object) As Object
        ' This returns the projects billing more-than check box, with the field spelled Hilight.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxHilightBillingMoreProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetHighlightBillingMoreProjectsLabel(form As Object) As Object
        ' This returns the label next to the projects billing more-than check box.
        Return DirectCast(form, frmWeldaLioMain).LabelHighlightBillingMoreProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetHoursDailyAverageEmployeesHoursLabel(form As Object) As Object
        ' This returns the hours caption label beside the employees daily average.
        Return DirectCast(form, frmWeldaLioMain).LabelHoursDailyAverageEmployeesHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelCurrencyDailyAverageExpensesEmployees(form As Object) As Object
        ' This returns the currency label for the employees expenses daily average.
        Return DirectCast(form, frmWeldaLioMain).LabelCurrencyDailyAverageExpensesEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelCurrencyDailyAverageExpensesProjects(form As Object) As Object
        ' This returns the currency label for the projects expenses daily average.
        Return DirectCast(form, frmWeldaLioMain).LabelCurrencyDailyAverageExpensesProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelCurrencyTotalExpensesEmployees(form As Object) As Object
        ' This returns the currency label for the employees expenses total.
        Return DirectCast(form, frmWeldaLioMain).LabelCurrencyTotalExpensesEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelCurrencyTotalExpensesProjects(form As Object) As Object
        ' This returns the currency label for the projects expenses total.
        Return DirectCast(form, frmWeldaLioMain).LabelCurrencyTotalExpensesProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelDailyAverageEmployeesExpenses(form As Object) As Object
        ' This returns the caption label for the employees expenses daily average.
        Return DirectCast(form, frmWeldaLioMain).LabelDailyAverageEmployeesExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelExpensesCountEmployees(form As Object) As Object
        ' The accessor name speaks of an expenses count, but it returns
        ' LabelDaysEmployeesExpenses. The text box that holds the count comes from
        ' GetTextBoxExpensesCountEmployees.
        Return DirectCast(form, frmWeldaLioMain).LabelDaysEmployeesExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelExpensesReportTitle(form As Object) As Object
        ' This returns lblPeriodTitleExpenses. GetLabelReportPeriod, GetLabelReportTitle and
        ' GetReportCaptionLabel return the same label, so setting text through any of them
        ' overwrites the others.
        Return DirectCast(form, frmWeldaLioMain).lblPeriodTitleExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelHighlightBillingLessEmployees(form As Object) As Object
        ' This returns the label next to the employees billing less-than check box.
        Return DirectCast(form, frmWeldaLioMain).LabelHighlightBillingLessEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelHighlightBillingMoreEmployees(form As Object) As Object
        ' This returns the label next to the employees billing more-than check box.
        Return DirectCast(form, frmWeldaLioMain).LabelHighlightBillingMoreEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelHourMoreProjectsHours(form As Object) As Object
        ' This returns the hours label next to the projects more-than hours check box. The field
        ' name uses Hour in the singular.
        Return DirectCast(form, frmWeldaLioMain).LabelHourMoreProjectsHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelHoursLessEmployeesHours(form As Object) As Object
        ' This returns the hours label next to the employees less-than check box.
        Return DirectCast(form, frmWeldaLioMain).LabelHoursLessEmployeesHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelHoursMoreEmployeesHours(form As Object) As Object
        ' The accessor name says Hours, but the field it returns is LabelHourMoreEmployeesHours,
        ' in the singular.
        Return DirectCast(form, frmWeldaLioMain).LabelHourMoreEmployeesHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelLabelNoExpensesToDisplayList(form As Object) As Object
        ' The doubled word Label in the name matches the field name exactly.
        Return DirectCast(form, frmWeldaLioMain).LabelLabelNoExpensesToDisplayList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelLessThanEmployeesExpenses(form As Object) As Object
        ' This returns the label beside the employees expenses less-than check box.
        Return DirectCast(form, frmWeldaLioMain).LabelLessThanEmployeesExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelLessThanProjectsExpenses(form As Object) As Object
        ' This returns the label beside the projects expenses less-than check box.
        Return DirectCast(form, frmWeldaLioMain).LabelLessThanProjectsExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelMessageNotBeforeOrAfterProjectExpenses(form As Object) As Object
        ' This returns LabelMessageNotBeforeOrAfterProjectExpenses, the same field as
        ' GetSecondMessageControl.
        Return DirectCast(form, frmWeldaLioMain).LabelMessageNotBeforeOrAfterProjectExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelMoreThanEmployeesExpenses(form As Object) As Object
        ' This returns the label beside the employees expenses more-than check box.
        Return DirectCast(form, frmWeldaLioMain).LabelMoreThanEmployeesExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelMoreThanProjectsExpenses(form As Object) As Object
        ' This returns the label beside the projects expenses more-than check box.
        Return DirectCast(form, frmWeldaLioMain).LabelMoreThanProjectsExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelNoExpensesMessage(form As Object) As Object
        ' This returns the employee message label, the same field as GetFirstMessageControl. It is
        ' not LabelNoExpensesToDisplayEmployees, which the next accessor returns.
        Return DirectCast(form, frmWeldaLioMain).LabelMessageNotBeforeOrAfterEmployeeExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelNoExpensesToDisplayEmployees(form As Object) As Object
        ' This returns the empty-result label for employees expenses.
        Return DirectCast(form, frmWeldaLioMain).LabelNoExpensesToDisplayEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelNoExpensesToDisplayProjects(form As Object) As Object
        ' This returns the empty-result label for projects expenses.
        Return DirectCast(form, frmWeldaLioMain).LabelNoExpensesToDisplayProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelNoTaskTaskListGrid(form As Object) As Object
        ' This returns the empty-grid label for the task list.
        Return DirectCast(form, frmWeldaLioMain).LabelNoTaskTaskListGrid
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelNoTotalActivity(form As Object) As Object
        ' This returns the label shown in place of an activity total.
        Return DirectCast(form, frmWeldaLioMain).LabelNoTotalActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelProcessingPleaseWaitExpenses(form As Object) As Object
        ' This returns the processing label for expenses. A label repaints only when the message
        ' loop runs or when RefreshControlView forces it.
        Return DirectCast(form, frmWeldaLioMain).LabelProcessingPleaseWaitExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelReportPeriod(form As Object) As Object
        ' This returns lblPeriodTitleExpenses, shared with three other accessors.
        Return DirectCast(form, frmWeldaLioMain).lblPeriodTitleExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelReportTitle(form As Object) As Object
        ' This returns lblPeriodTitleExpenses again, the same field as GetLabelReportPeriod.
        Return DirectCast(form, frmWeldaLioMain).lblPeriodTitleExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelTotalExpensesEmployees(form As Object) As Object
        ' This returns the caption label for the employees expenses total.
        Return DirectCast(form, frmWeldaLioMain).LabelTotalExpensesEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelTotalExpensesProjects(form As Object) As Object
        ' This returns the caption label for the projects expenses total.
        Return DirectCast(form, frmWeldaLioMain).LabelTotalExpensesProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelTypeFreeTextExpeseExpenses(form As Object) As Object
        ' The field name is spelled Expese, and the accessor keeps that spelling.
        Return DirectCast(form, frmWeldaLioMain).LabelTypeFreeTextExpeseExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelTypeFreeTextRemarkExpenses(form As Object) As Object
        ' This returns the free-text caption label for the expenses remark filter.
        Return DirectCast(form, frmWeldaLioMain).LabelTypeFreeTextRemarkExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelTypeFreeTextSupplierExpenses(form As Object) As Object
        ' This returns the free-text caption label for the expenses supplier filter.
        Return DirectCast(form, frmWeldaLioMain).LabelTypeFreeTextSupplierExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLblCurrencyExpenses(form As Object) As Object
        ' This returns the currency label of the expenses list.
        Return DirectCast(form, frmWeldaLioMain).lblCurrencyExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLblTotalExpenses(form As Object) As Object
        ' This returns the total caption label of the expenses list. The value sits in the text
        ' box from GetTxtBoxTotalExpenses.
        Return DirectCast(form, frmWeldaLioMain).lblTotalExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLessThanProjectsBillingTextBox(form As Object) As Object
        ' This returns the threshold text box for projects billing less-than. The threshold is
        ' validated by the form method that ValidateLessThanProjectsBilling calls.
        Return DirectCast(form, frmWeldaLioMain).TextBoxLessThanProjectsBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLessThanProjectsHoursLabel(form As Object) As Object
        ' The accessor name reads LessThanProjectsHoursLabel, and the field it returns is
        ' LabelHoursLessProjectsHours.
        Return DirectCast(form, frmWeldaLioMain).LabelHoursLessProjectsHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetManageProjectsToolStripMenuItem(form As Object) As Object
        ' This returns the menu item for project management.
        Return DirectCast(form, frmWeldaLioMain).ManageProjectsToolStripMenuItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetManagerProjectsCheckBox(form As Object) As Object
        ' This returns the by-manager check box for projects. Its combo comes from the next
        ' accessor.
        Return DirectCast(form, frmWeldaLioMain).chkByManagerProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetManagerProjectsComboBox(form As Object) As Object
        ' This returns the manager combo for projects.
        Return DirectCast(form, frmWeldaLioMain).cBoxManagerProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMinimizedViewModeProjectsCheckBox(form As Object) As Object
        ' This returns the minimized view check box for projects. ApplyProjectsMinimizedView calls
        ' the form method with the matching name.
        Return DirectCast(form, frmWeldaLioMain).chkMinimizedViewModeProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMoreThanProjectsBillingTextBox(form As Object) As Object
        ' This returns the threshold text box for projects billing more-than.
        Return DirectCast(form, frmWeldaLioMain).TextBoxMoreThanProjectsBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNoActivityEmployeeHoursLabel(form As Object) As Object
        ' This returns the no-activity label for the employees hours view.
        Return DirectCast(form, frmWeldaLioMain).LabelNoActivityEmployeeHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNoActivityEmployeesBillingLabel(form As Object) As Object
        ' This returns the no-activity label for the employees billing view.
        Return DirectCast(form, frmWeldaLioMain).LabelNoActivityEmployeesBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNoActivityProjectsBillingLabel(form As Object) As Object
        ' This returns the no-activity label for the projects billing view.
        Return DirectCast(form, frmWeldaLioMain).LabelNoActivityProjectsBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNoActivityProjectsHoursLabel(form As Object) As Object
        ' This returns the no-activity label for the projects hours view.
        Return DirectCast(form, frmWeldaLioMain).LabelNoActivityProjectsHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNoProjectsListGridLabel(form As Object) As Object
        ' The NoProjectsListGridLabel property returns this same field typed as Label.
        Return DirectCast(form, frmWeldaLioMain).LabelNoProjectsProjectsListGrid
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNumberOfProjectsTextBox(form As Object) As Object
        ' The NumberOfProjectsTextBox property returns this same field typed as TextBox.
        Return DirectCast(form, frmWeldaLioMain).txtBoxNumberOfProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNumberOfTasksTextBox(form As Object) As Object
        ' This returns the text box for the task count.
        Return DirectCast(form, frmWeldaLioMain).txtBoxNumberOfTasks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelActivity(form As Object) As Object
        ' This returns the activity panel. Its visibility can be read with IsControlVisible or
        ' CheckPanel.
        Return DirectCast(form, frmWeldaLioMain).PanelActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelActivityReportsList(form As Object) As Object
        ' This returns the panel for the activity reports list.
        Return DirectCast(form, frmWeldaLioMain).PanelActivityReportsList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelEmployeesMonthlyActivity(form As Object) As Object
        ' This returns the employees monthly activity panel.
        Return DirectCast(form, frmWeldaLioMain).PanelEmployeesMonthlyActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelEmployeesMonthlyBilling(form As Object) As Object
        ' This returns the employees monthly billing panel.
        Return DirectCast(form, frmWeldaLioMain).PanelEmployeesMonthlyBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelEmployeesMonthlyExpenses(form As Object) As Object
        ' This returns the employees monthly expenses panel.
        Return DirectCast(form, frmWeldaLioMain).PanelEmployeesMonthlyExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelEmptyPanelActivity(form As Object) As Object
        ' This returns the empty placeholder panel for the activity view.
        Return DirectCast(form, frmWeldaLioMain).PanelEmptyPanelActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelEmptyPanelExpenses(form As Object) As Object
        ' This returns the empty placeholder panel for the expenses view.
        Return DirectCast(form, frmWeldaLioMain).PanelEmptyPanelExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelExpenses(form As Object) As Object
        ' This returns the expenses panel.
        Return DirectCast(form, frmWeldaLioMain).PanelExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelExpensesByDates(form As Object) As Object
        ' The name mentions dates, but this returns PanelOptionsExpensesList, the same panel as
        ' GetControlExpensesListOptions.
        Return DirectCast(form, frmWeldaLioMain).PanelOptionsExpensesList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelExpensesList(form As Object) As Object
        ' This returns the expenses list panel, which is separate from its options panel.
        Return DirectCast(form, frmWeldaLioMain).PanelExpensesList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelExpensesReportsList(form As Object) As Object
        ' This returns the panel for the expenses reports list.
        Return DirectCast(form, frmWeldaLioMain).PanelExpensesReportsList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelHideActivity(form As Object) As Object
        ' This returns the hide panel for the activity view. ToggleHideActivityPanelHeight calls a
        ' form method with a matching name.
        Return DirectCast(form, frmWeldaLioMain).PanelHideActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelHideExpenses(form As Object) As Object
        ' This returns the hide panel for the expenses view.
        Return DirectCast(form, frmWeldaLioMain).PanelHideExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelHideFromEmployeeActivity(form As Object) As Object
        ' This returns the hide-from-employee panel for the activity view.
        Return DirectCast(form, frmWeldaLioMain).PanelHideFromEmployeeActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelHideFromEmployeeExpenses(form As Object) As Object
        ' This returns the hide-from-employee panel for the expenses view.
        Return DirectCast(form, frmWeldaLioMain).PanelHideFromEmployeeExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelOptionsBillingEmployees(form As Object) As Object
        ' This returns the billing options panel for employees.
        Return DirectCast(form, frmWeldaLioMain).PanelOptionsBillingEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelOptionsBillingProjects(form As Object) As Object
        ' This returns the billing options panel for projects.
        Return DirectCast(form, frmWeldaLioMain).PanelOptionsBillingProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelOptionsEmployeesExpensesByDates(form As Object) As Object
        ' This returns the by-dates options panel for employees expenses. It is a field of its
        ' own, unlike the expenses list options aliases.
        Return DirectCast(form, frmWeldaLioMain).PanelOptionsEmployeesExpensesByDates
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelOptionsEmployeesHoursByDates(form As Object) As Object
        ' This returns the by-dates options panel for employees hours.
        Return DirectCast(form, frmWeldaLioMain).PanelOptionsEmployeesHoursByDates
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelOptionsExpenses(form As Object) As Object
        ' This returns PanelOptionsExpensesList, one of five accessors that return that panel.
        Return DirectCast(form, frmWeldaLioMain).PanelOptionsExpensesList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelOptionsExpensesListByDates(form As Object) As Object
        ' This returns PanelOptionsExpensesList as well, not a separate by-dates panel.
        Return DirectCast(form, frmWeldaLioMain).PanelOptionsExpensesList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelOptionsMonthlyExpenses(form As Object) As Object
        ' The name says monthly, but this also returns PanelOptionsExpensesList.
        Return DirectCast(form, frmWeldaLioMain).PanelOptionsExpensesList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelOptionsProjectsExpensesByDates(form As Object) As Object
        ' This returns the by-dates options panel for projects expenses, which is a distinct
        ' field.
        Return DirectCast(form, frmWeldaLioMain).PanelOptionsProjectsExpensesByDates
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelOptionsProjectsHoursByDates(form As Object) As Object
        ' This returns the by-dates options panel for projects hours.
        Return DirectCast(form, frmWeldaLioMain).PanelOptionsProjectsHoursByDates
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelOptionsTasksList(form As Object) As Object
        ' This returns the options panel of the task list.
        Return DirectCast(form, frmWeldaLioMain).PanelOptionsTasksList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelPeriodActivity(form As Object) As Object
        ' This returns the period panel for the activity view.
        Return DirectCast(form, frmWeldaLioMain).PanelPeriodActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelPeriodExpenses(form As Object) As Object
        ' This returns the period panel for the expenses view.
        Return DirectCast(form, frmWeldaLioMain).PanelPeriodExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelProjects(form As Object) As Object
        ' This returns PanelProjects. GetPanelReports and GetPanelResources return this same
        ' panel.
        Return DirectCast(form, frmWeldaLioMain).PanelProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelProjectsList(form As Object) As Object
        ' This returns the projects list panel. ToggleProjectsListPanelHeight calls a form method
        ' with a matching name.
        Return DirectCast(form, frmWeldaLioMain).PanelProjectsList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelProjectsMonthlyActivity(form As Object) As Object
        ' This returns the projects monthly activity panel.
        Return DirectCast(form, frmWeldaLioMain).PanelProjectsMonthlyActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelProjectsMonthlyBilling(form As Object) As Object
        ' This returns the projects monthly billing panel.
        Return DirectCast(form, frmWeldaLioMain).PanelProjectsMonthlyBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelProjectsMonthlyExpenses(form As Object) As Object
        ' This returns the projects monthly expenses panel.
        Return DirectCast(form, frmWeldaLioMain).PanelProjectsMonthlyExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelReports(form As Object) As Object
        ' The name says reports, but the field returned is PanelProjects.
        Return DirectCast(form, frmWeldaLioMain).PanelProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelResources(form As Object) As Object
        ' The name says resources, but this also returns PanelProjects.
        Return DirectCast(form, frmWeldaLioMain).PanelProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelTasksList(form As Object) As Object
        ' This returns the task list panel. ToggleTasksListPanelHeight calls a form method with a
        ' matching name.
        Return DirectCast(form, frmWeldaLioMain).PanelTasksList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelTotalActivity(form As Object) As Object
        ' This returns the activity total panel.
        Return DirectCast(form, frmWeldaLioMain).PanelTotalActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanelUpdatingReport(form As Object) As Object
        ' This returns the panel shown while a report is updated. GetTimerUpdateReport returns the
        ' timer field with the matching name.
        Return DirectCast(form, frmWeldaLioMain).PanelUpdatingReport
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPeriodActivityComboBox(form As Object) As Object
        ' This returns the period combo for activity. ApplyActivityPeriod and
        ' ReapplyActivityPeriod call the same form method.
        Return DirectCast(form, frmWeldaLioMain).ComboBoxPeriodActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPeriodProjectsComboBox(form As Object) As Object
        ' This returns the period combo for projects.
        Return DirectCast(form, frmWeldaLioMain).cBoxPeriodProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPeriodTitleActivityLabel(form As Object) As Object
        ' This returns the period title label of the activity view.
        Return DirectCast(form, frmWeldaLioMain).lblPeriodTitleActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPeriodTitleProjectsLabel(form As Object) As Object
        ' This returns the period title label of the projects view.
        Return DirectCast(form, frmWeldaLioMain).lblPeriodTitleProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPictureBoxClientReportActivity(form As Object) As Object
        ' This returns the client report picture box for activity.
        Return DirectCast(form, frmWeldaLioMain).PictureBoxClientReportActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPictureBoxExpensesClient(form As Object) As Object
        ' This returns the client picture box for expenses.
        Return DirectCast(form, frmWeldaLioMain).PictureBoxExpensesClient
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPictureBoxProjectsMinimized(form As Object) As Object
        ' This returns the minimized-view picture box for projects.
        Return DirectCast(form, frmWeldaLioMain).PictureBoxProjectsMinimized
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPresentDaysEmployeeTextBox(form As Object) As Object
        ' This returns the present-days text box for employees.
        Return DirectCast(form, frmWeldaLioMain).TextBoxPresentDaysEmployee
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPrivateTasksMenuItem(form As Object) As Object
        ' This returns PrivateTasksToolStripMenuItem. The ToolStripMenuItemProjectTasks property
        ' returns a different field, ToolStripMenuItemPrivateTasks.
        Return DirectCast(form, frmWeldaLioMain).PrivateTasksToolStripMenuItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProcessingPleaseWaitActivityLabel(form As Object) As Object
        ' This returns the processing label of the activity view.
        Return DirectCast(form, frmWeldaLioMain).LabelProcessingPleaseWaitActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectActivityComboBox(form As Object) As Object
        ' This returns ComboBoxProjectsActivity, the same field as GetCBoxProjects.
        Return DirectCast(form, frmWeldaLioMain).ComboBoxProjectsActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectExpensesDisplayTableAdapter(form As Object) As Object
        ' FillProjectExpensesDisplay and GetProjectExpensesDisplayAdapterSource cast their
        ' argument to the matching typed adapter.
        Return DirectCast(form, frmWeldaLioMain).ProjectExpensesDisplayTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsDisplayTableAdapter(form As Object) As Object
        ' FillProjectsDisplay, FillProjectsDisplayByConditions and the projects display adapter
        ' helpers cast their argument to the typed projects display adapter.
        Return DirectCast(form, frmWeldaLioMain).ProjectsDisplayTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsExpensesTableAdapter(form As Object) As Object
        ' GetProjectsExpensesAdapterSource casts its argument to this adapter type. No Fill
        ' wrapper for it appears in this class.
        Return DirectCast(form, frmWeldaLioMain).ProjectsExpensesTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsFromPicker(form As Object) As Object
        ' This returns the projects start date picker.
        Return DirectCast(form, frmWeldaLioMain).DateTimePickerProjectsFrom
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsListBindingSource1(form As Object) As Object
        ' ResetBindingSourceState casts to BindingSource, so this object must be one for that
        ' helper.
        Return DirectCast(form, frmWeldaLioMain).ProjectsListBindingSource1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsListBindingSource2(form As Object) As Object
        ' This is the second projects list binding source field. Resetting one of the two does not
        ' reset the other.
        Return DirectCast(form, frmWeldaLioMain).ProjectsListBindingSource2
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsListTableAdapter(form As Object) As Object
        ' FillProjectsListTable and GetProjectsListAdapterSource cast their argument to the typed
        ' projects list adapter.
        Return DirectCast(form, frmWeldaLioMain).ProjectsListTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsStatusProjectsCheckBox(form As Object) As Object
        ' The ProjectsStatusProjectsCheckBox property returns this same field typed as CheckBox.
        Return DirectCast(form, frmWeldaLioMain).chkProjectsStatusProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsStatusProjectsComboBox(form As Object) As Object
        ' The ProjectsStatusProjectsComboBox property returns this same field typed as ComboBox.
        Return DirectCast(form, frmWeldaLioMain).cBoxProjectsStatusProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsTableAdapter(form As Object) As Object
        ' FillProjectsTable and GetProjectsAdapterSource cast their argument to the typed projects
        ' adapter.
        Return DirectCast(form, frmWeldaLioMain).ProjectsTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsToPicker(form As Object) As Object
        ' This returns the projects end date picker.
        Return DirectCast(form, frmWeldaLioMain).DateTimePickerProjectsTo
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsToolStripMenuItem(form As Object) As Object
        ' This returns ProjectsToolStripMenuItem, which is separate from
        ' ProjectsListToolStripMenuItem, exposed by the ToolStripMenuItemProjectsList property.
        Return DirectCast(form, frmWeldaLioMain).ProjectsToolStripMenuItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsTotalBillingLabel(form As Object) As Object
        ' This returns the projects total billing caption label.
        Return DirectCast(form, frmWeldaLioMain).LabelProjectsTotalBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPublicTasksMenuItem(form As Object) As Object
        ' This returns the public tasks menu item.
        Return DirectCast(form, frmWeldaLioMain).PublicTasksToolStripMenuItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetReducedTimeLabel(form As Object) As Object
        ' This returns the reduced time label.
        Return DirectCast(form, frmWeldaLioMain).lblReducedTime
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRegisterWeldaLioMenuItem(form As Object) As Object
        ' This returns the register menu item field.
        Return DirectCast(form, frmWeldaLioMain).ToolStripMenuItemRegisterWeldaLio
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRemarkActivityTextBox(form As Object) As Object
        ' The RemarkActivityTextBox property returns this same field typed as TextBox.
        Return DirectCast(form, frmWeldaLioMain).TextBoxRemarkActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRemarkTextActivityCheckBox(form As Object) As Object
        ' The RemarkTextActivityCheckBox property returns this same field typed as CheckBox.
        Return DirectCast(form, frmWeldaLioMain).CheckBoxRemarkTextActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetReportCaptionLabel(form As Object) As Object
        ' This is the fourth accessor that returns lblPeriodTitleExpenses.
        Return DirectCast(form, frmWeldaLioMain).lblPeriodTitleExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetReportTypeActivityComboBox(form As Object) As Object
        ' The ReportTypeActivityComboBox property returns this same field typed as ComboBox.
        Return DirectCast(form, frmWeldaLioMain).ComboBoxReportTypeActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetReportsToolStripItem(form As Object) As Object
        ' This returns ToolStripButtonManagement, which the ToolStripMenuItemManagement property
        ' also returns, typed as ToolStripButton.
        Return DirectCast(form, frmWeldaLioMain).ToolStripButtonManagement
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSecondMessageControl(form As Object) As Object
        ' This returns LabelMessageNotBeforeOrAfterProjectExpenses, shared with
        ' GetLabelMessageNotBeforeOrAfterProjectExpenses.
        Return DirectCast(form, frmWeldaLioMain).LabelMessageNotBeforeOrAfterProjectExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSelectOrTypeTaskTypeActivityLabel(form As Object) As Object
        ' This returns the label prompting for a task type in the activity view.
        Return DirectCast(form, frmWeldaLioMain).LabelSelectOrTypeTaskTypeActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetShowOnlyOpenProjectsTasksCheckBox(form As Object) As Object
        ' The ShowOnlyOpenProjectsTasksCheckBox property returns this same field typed as
        ' CheckBox.
        Return DirectCast(form, frmWeldaLioMain).chkShowOnlyOpenProjectsTasks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSumActivityTextBox(form As Object) As Object
        ' This returns the sum text box of the activity view.
        Return DirectCast(form, frmWeldaLioMain).txtBoxSumActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTaskActivityComboBox(form As Object) As Object
        ' The TaskActivityComboBox property returns this same field typed as ComboBox.
        Return DirectCast(form, frmWeldaLioMain).ComboBoxTaskActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksFromDateTimePicker(form As Object) As Object
        ' The TasksFromDateTimePicker property returns the same field typed as DateTimePicker.
        Return DirectCast(form, frmWeldaLioMain).DateTimePickerActivityTasksFrom
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksListBetweenDatesTableAdapter1(form As Object) As Object
        ' GetTasksBetweenDatesAdapterSource casts its argument to this adapter's type.
        Return DirectCast(form, frmWeldaLioMain).TasksListBetweenDatesTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksListTableAdapter1(form As Object) As Object
        ' UpdateTasksList and GetTasksListAdapterSource cast their argument to the typed task list
        ' adapter.
        Return DirectCast(form, frmWeldaLioMain).TasksListTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTimeSumTextBox(form As Object) As Object
        ' This returns the text box for the task time sum.
        Return DirectCast(form, frmWeldaLioMain).txtBoxTasksTimeSum
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksToDateTimePicker(form As Object) As Object
        ' The TasksToDateTimePicker property returns the same field typed as DateTimePicker.
        Return DirectCast(form, frmWeldaLioMain).DateTimePickerActivityTasksTo
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesTableAdapter1(form As Object) As Object
        ' FillTasksTypesTable and GetTasksTypesAdapterSource cast their argument to the typed task
        ' types adapter.
        Return DirectCast(form, frmWeldaLioMain).TasksTypesTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxAverageExpenseProjects(form As Object) As Object
        ' This returns the average expense text box for projects.
        Return DirectCast(form, frmWeldaLioMain).TextBoxAverageExpenseProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxDailyAverageExpensesEmployees(form As Object) As Object
        ' This returns the daily average expenses text box for employees.
        Return DirectCast(form, frmWeldaLioMain).TextBoxDailyAverageExpensesEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxExpensesCountEmployees(form As Object) As Object
        ' This returns the expenses count text box for employees. Its caption label comes from
        ' GetLabelExpensesCountEmployees.
        Return DirectCast(form, frmWeldaLioMain).TextBoxExpensesCountEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxExpensesCountProject(form As Object) As Object
        ' This returns the expenses count text box for projects. The field name uses Project in
        ' the singular.
        Return DirectCast(form, frmWeldaLioMain).TextBoxExpensesCountProject
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxLessThanEmployeesBilling(form As Object) As Object
        ' This returns the billing less-than threshold text box for employees.
        ' ValidateLessThanEmployeesBilling calls the check on it.
        Return DirectCast(form, frmWeldaLioMain).TextBoxLessThanEmployeesBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxLessThanEmployeesExpenses(form As Object) As Object
        ' This returns the expenses less-than threshold text box for employees.
        Return DirectCast(form, frmWeldaLioMain).TextBoxLessThanEmployeesExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxLessThanEmployeesHours(form As Object) As Object
        ' This returns the hours less-than threshold text box for employees.
        Return DirectCast(form, frmWeldaLioMain).TextBoxLessThanEmployeesHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxLessThanProjectsExpenses(form As Object) As Object
        ' This returns the expenses less-than threshold text box for projects.
        Return DirectCast(form, frmWeldaLioMain).TextBoxLessThanProjectsExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxLessThanProjectsHours(form As Object) As Object
        ' This returns the hours less-than threshold text box for projects.
        Return DirectCast(form, frmWeldaLioMain).TextBoxLessThanProjectsHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxMoreThanEmployeesBilling(form As Object) As Object
        ' This returns the billing more-than threshold text box for employees.
        Return DirectCast(form, frmWeldaLioMain).TextBoxMoreThanEmployeesBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxMoreThanEmployeesExpenses(form As Object) As Object
        ' This returns the expenses more-than threshold text box for employees.
        Return DirectCast(form, frmWeldaLioMain).TextBoxMoreThanEmployeesExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxMoreThanEmployeesHours(form As Object) As Object
        ' This returns the hours more-than threshold text box for employees.
        Return DirectCast(form, frmWeldaLioMain).TextBoxMoreThanEmployeesHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxMoreThanProjectsExpenses(form As Object) As Object
        ' This returns the expenses more-than threshold text box for projects.
        Return DirectCast(form, frmWeldaLioMain).TextBoxMoreThanProjectsExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxMoreThanProjectsHours(form As Object) As Object
        ' This returns the hours more-than threshold text box for projects.
        Return DirectCast(form, frmWeldaLioMain).TextBoxMoreThanProjectsHours
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxRemarkExpenses(form As Object) As Object
        ' This returns the free-text remark filter box for expenses. GetTimerFreeTextSearch
        ' returns a timer field whose name matches free-text search.
        Return DirectCast(form, frmWeldaLioMain).TextBoxRemarkExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxSupplierExpenses(form As Object) As Object
        ' This returns the free-text supplier filter box for expenses.
        Return DirectCast(form, frmWeldaLioMain).TextBoxSupplierExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxTotalExpensesEmployees(form As Object) As Object
        ' This returns the total expenses text box for employees.
        Return DirectCast(form, frmWeldaLioMain).TextBoxTotalExpensesEmployees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxTotalExpensesProjects(form As Object) As Object
        ' This returns the total expenses text box for projects.
        Return DirectCast(form, frmWeldaLioMain).TextBoxTotalExpensesProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimerFocusExpenses(form As Object) As Object
        ' StartTimer, StopTimer, SetTimerEnabled and IsTimerEnabled cast their argument to Timer,
        ' so this object must be one for them.
        Return DirectCast(form, frmWeldaLioMain).TimerFocusExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimerFreeTextSearch(form As Object) As Object
        ' This returns the free-text search timer field.
        Return DirectCast(form, frmWeldaLioMain).TimerFreeTextSearch
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimerHideMessages(form As Object) As Object
        ' This returns the timer field for hiding messages.
        Return DirectCast(form, frmWeldaLioMain).TimerHideMessages
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimerHideOrangeInCombos(form As Object) As Object
        ' This returns the timer field that pairs by name with SetComboBoxBackColor and
        ' GetOrangeColor.
        Return DirectCast(form, frmWeldaLioMain).TimerHideOrangeInCombos
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimerHideUpdateIcon(form As Object) As Object
        ' This returns the timer field for hiding the update icon.
        Return DirectCast(form, frmWeldaLioMain).TimerHideUpdateIcon
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimerOpacityReports(form As Object) As Object
        ' This returns the opacity timer field. SetFormOpacity is the helper that changes a form's
        ' opacity.
        Return DirectCast(form, frmWeldaLioMain).TimerOpacityReports
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTimerUpdateReport(form As Object) As Object
        ' This returns the update report timer, which pairs by name with GetPanelUpdatingReport.
        Return DirectCast(form, frmWeldaLioMain).TimerUpdateReport
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTodayTasksTableAdapter1(form As Object) As Object
        ' FillTodayTasksDisplay and GetTodayTasksAdapterSource cast their argument to the typed
        ' today tasks adapter.
        Return DirectCast(form, frmWeldaLioMain).TodayTasksTableAdapter1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripButtonActivity(form As Object) As Object
        ' This returns the activity toolbar button. SetToolTipText and SetItemVisible accept it
        ' through ToolStripItem.
        Return DirectCast(form, frmWeldaLioMain).ToolStripButtonActivity
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripButtonExpenses(form As Object) As Object
        ' This returns the expenses toolbar button.
        Return DirectCast(form, frmWeldaLioMain).ToolStripButtonExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripButtonNew(form As Object) As Object
        ' This returns the New toolbar button.
        Return DirectCast(form, frmWeldaLioMain).ToolStripButtonNew
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripButtonProjects(form As Object) As Object
        ' This returns the projects toolbar button.
        Return DirectCast(form, frmWeldaLioMain).ToolStripButtonProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripMenuItemBackupDatabase(form As Object) As Object
        ' This returns the backup database menu item.
        Return DirectCast(form, frmWeldaLioMain).ToolStripMenuItemBackupDatabase
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripMenuItemDatabaseRecovery(form As Object) As Object
        ' This returns the database recovery menu item.
        Return DirectCast(form, frmWeldaLioMain).ToolStripMenuItemDatabaseRecovery
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripMenuItemNewProjectFile(form As Object) As Object
        ' This returns the new project file menu item.
        Return DirectCast(form, frmWeldaLioMain).ToolStripMenuItemNewProjectFile
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripSeparator1(form As Object) As Object
        ' This returns a separator field. SetItemVisible can hide it, since ToolStripSeparator
        ' derives from ToolStripItem.
        Return DirectCast(form, frmWeldaLioMain).ToolStripSeparator1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripSeparator18(form As Object) As Object
        ' This returns separator 18. It is also a ToolStripItem for SetItemVisible.
        Return DirectCast(form, frmWeldaLioMain).ToolStripSeparator18
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripSeparator19(form As Object) As Object
        ' This returns separator 19.
        Return DirectCast(form, frmWeldaLioMain).ToolStripSeparator19
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripSeparator20(form As Object) As Object
        ' This returns separator 20.
        Return DirectCast(form, frmWeldaLioMain).ToolStripSeparator20
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTotalEmployeesBillingTextBox(form As Object) As Object
        ' This returns the total billing text box for employees.
        Return DirectCast(form, frmWeldaLioMain).TextBoxTotalEmployeesBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTotalHoursEmployeeTextBox(form As Object) As Object
        ' This returns the total hours text box for employees. The field name uses Employee in the
        ' singular.
        Return DirectCast(form, frmWeldaLioMain).TextBoxTotalHoursEmployee
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTotalHoursProjectTextBox(form As Object) As Object
        ' This returns the total hours text box for projects.
        Return DirectCast(form, frmWeldaLioMain).TextBoxTotalHoursProject
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTotalProjectsBillingTextBox(form As Object) As Object
        ' This returns the total billing text box for projects.
        Return DirectCast(form, frmWeldaLioMain).TextBoxTotalProjectsBilling
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTxtBoxNumberOfExpenses(form As Object) As Object
        ' This returns the expense count text box of the expenses list.
        Return DirectCast(form, frmWeldaLioMain).txtBoxNumberOfExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTxtBoxTotalExpenses(form As Object) As Object
        ' This returns the total text box of the expenses list. Its caption comes from
        ' GetLblTotalExpenses.
        Return DirectCast(form, frmWeldaLioMain).txtBoxTotalExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTypeFreeTextRemarkActivityLabel(form As Object) As Object
        ' The field name starts with a lower-case label, as written here.
        Return DirectCast(form, frmWeldaLioMain).labelTypeFreeTextRemarkActivity
    End Function

    ' Control, data, conversion and form helpers.
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub AutoResizeGridColumns(grid As Object)
        ' The parameterless AutoResizeColumns sizes each column once to fit all its cells, headers
        ' included. It leaves AutoSizeColumnsMode unchanged, so later edits do not resize the
        ' columns, and its cost grows with the number of rows.
        DirectCast(grid, DataGridView).AutoResizeColumns()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub BringControlToFront(target As Object)
        ' This reorders the control only among its parent's children. A control under a hidden
        ' parent stays hidden.
        DirectCast(target, Control).BringToFront()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CalculateDateDifference(interval As DateInterval, first As Date, second As Date, dayOfWeek As FirstDayOfWeek, weekOfYear As FirstWeekOfYear) As Long
        ' DateDiff counts interval boundaries crossed, not whole elapsed spans. With
        ' DateInterval.Day, a span from 23:00 to 01:00 the next morning yields 1 although two
        ' hours passed. A second date earlier than the first gives a negative result. The
        ' dayOfWeek argument matters for week-based intervals.
        Return DateDiff(interval, first, second, dayOfWeek, weekOfYear)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CanCopySelection(cells As Object) As Boolean
        ' This returns True when one or more cells are selected. GetGridClipboardContent returns
        ' Nothing when nothing is selected, so this check lets a caller skip the copy.
        Return DirectCast(cells, DataGridViewSelectedCellCollection).Count > 0
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CheckPanel(panel As Object) As Boolean
        ' Control.Visible reads False when any parent is hidden, even if this control's own flag
        ' is True. IsControlVisible further down returns the same property.
        Return DirectCast(panel, Control).Visible
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub CloseOleDbConnection(connection As Object)
        ' The cast accepts any DbConnection, not only OLE DB. Calling Close on a connection that
        ' is already closed does not throw.
        DirectCast(connection, System.Data.Common.DbConnection).Close()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub CloseStreamWriter(writer As Object)
        ' Close flushes buffered text to the stream and then closes it. A later WriteTextLine on
        ' the same writer throws ObjectDisposedException.
        DirectCast(writer, System.IO.StreamWriter).Close()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ColorsEqual(first As Object, second As Object) As Boolean
        ' This compares the packed ARGB integers, so a named color and an unnamed color with the
        ' same components count as equal. Color.White and Color.FromArgb(255, 255, 255) give True
        ' here, while the Color = operator returns False for that pair, because it also compares
        ' the names.
        Return DirectCast(first, Color).ToArgb() = DirectCast(second, Color).ToArgb()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CompareStringsWithOption(first As Object, second As Object, textCompare As Boolean) As Integer
        ' With textCompare True, the comparison ignores case: "abc" against "ABC" gives 0. With
        ' Binary, the same pair gives 1, because lower-case code points sort after upper-case
        ' ones. The result is -1, 0 or 1.
        Return StrComp(DirectCast(first, String), DirectCast(second, String), If(textCompare, CompareMethod.Text, CompareMethod.Binary))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConcatFourStrings(first As Object, second As Object, third As Object, fourth As Object) As Object
        ' VB's & operator treats a Nothing string as adding no characters. A non-String argument,
        ' such as a boxed Integer, throws InvalidCastException, so convert numbers first with
        ' IntToText or DoubleToText.
        Return DirectCast(first, String) & DirectCast(second, String) & DirectCast(third, String) & DirectCast(fourth, String)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ControlBackColor() As Color
        ' This returns SystemColors.Control, the same value as GetDisabledColor,
        ' GetInactiveBackColor, NeutralBackColor, NormalBackColor and RestrictedBackColor. The
        ' color follows the user's Windows theme.
        Return SystemColors.Control
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertToDate(value As Object) As Date
        ' CDate accepts a Date or a string it can parse in the current culture. DBNull.Value from
        ' a database field throws InvalidCastException, so check for it before converting.
        Return CDate(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertToDouble(value As Object) As Double
        ' CDbl of Nothing returns 0. A string is parsed with the current culture, so "2,5" is two
        ' and a half under a comma-decimal culture.
        Return CDbl(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertToInt(value As Object) As Integer
        ' CInt rounds halves to even: 2.5 becomes 2 and 3.5 becomes 4. A value beyond the Integer
        ' range throws OverflowException.
        Return CInt(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertToSingle(value As Object) As Single
        ' CSng converts numbers and numeric strings. A Single holds about seven significant
        ' digits, so larger values lose their low digits.
        Return CSng(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertToSingle2(text As Object) As Single
        ' Unlike ConvertToSingle, this casts to String first. A boxed number therefore throws
        ' InvalidCastException here instead of being converted.
        Return CSng(DirectCast(text, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConvertToText(value As Object) As Object
        ' Convert.ToString formats numbers and dates with the current culture, so 2.5 may come out
        ' with a comma as the decimal sign.
        Return Convert.ToString(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CountGridRows(rows As Object) As Integer
        ' Rows.Count includes the empty new-row placeholder when AllowUserToAddRows is True, so a
        ' grid showing three data rows can report 4.
        Return DirectCast(rows, DataGridViewRowCollection).Count
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function DarkSeaGreenColor() As Color
        ' The named colors in this class are fixed values and do not follow the Windows theme,
        ' unlike the SystemColors helpers.
        Return Color.DarkSeaGreen
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function DecimalToSingle(value As Decimal) As Single
        ' Single keeps about seven significant digits. 1234567.89D becomes roughly 1234568, so
        ' only convert when that precision is enough.
        Return CSng(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub DisposeComponent2(target As Object)
        ' MarshalByValueComponent is the base of DataSet, DataTable and DataView. DisposeComponent
        ' further down takes Component instead, so passing a DataTable there throws
        ' InvalidCastException.
        DirectCast(target, System.ComponentModel.MarshalByValueComponent).Dispose()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function DivideDecimal(first As Decimal, second As Decimal) As Decimal
        ' Decimal division keeps up to 28 significant digits: 10 / 4 gives exactly 2.5, and 1 / 3
        ' gives 0.333… to 28 places. A zero divisor throws DivideByZeroException.
        Return first / second
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ExecuteFunctions(ioFunctions As Object)
        ' Despite the plural name, this makes one call, SaveSettingsFile, on the settings I/O
        ' object.
        DirectCast(ioFunctions, WeldaLio.IOfunctions).SaveSettingsFile()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FindListIndex(list As Object, item As Object) As Integer
        ' IndexOf compares with Equals and returns the first matching position, or -1 when the
        ' item is absent. With duplicates, the later copies are never reported.
        Return DirectCast(list, ArrayList).IndexOf(item)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FindProjectRow(table As Object, projectId As Object) As Object
        ' The typed table's FindByProjectID looks the row up by primary key and returns Nothing
        ' when no row matches. Option Strict Off lets the Object argument be converted to the key
        ' type at run time, and a conversion failure throws.
        Return DirectCast(table, MilaTra.WeldaLioDbDataSet.ProjectsDataTable).FindByProjectID(projectId)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FindReportPeriod(reportPeriod As Object, period As Object) As Object
        ' The period must be a String or Nothing; a boxed number throws InvalidCastException in
        ' the cast.
        Return DirectCast(reportPeriod, WeldaLio.clsReportPeriod).FindReportPeriod(DirectCast(period, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub FocusControl(target As Object)
        ' Focus returns False, which is discarded here, when the control cannot take focus, for
        ' example while it is hidden or disabled.
        DirectCast(target, Control).Focus()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetApplicationInfo(application As Object) As Object
        ' ApplicationBase.Info returns the AssemblyInfo of the running application. Pass it to
        ' GetAssemblyDirectoryPath to get its folder.
        Return DirectCast(application, Microsoft.VisualBasic.ApplicationServices.ApplicationBase).Info
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetArrayValueAt(array As Object, index As Integer) As Object
        ' This reads a one-dimensional array. GetValue throws ArgumentException on a
        ' multi-dimensional array (use GetArrayValue for two indices) and IndexOutOfRangeException
        ' outside the bounds.
        Return DirectCast(array, Array).GetValue(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAssemblyDirectoryPath(info As Object) As Object
        ' DirectoryPath is the folder that holds the application's assembly, with no trailing file
        ' name.
        Return DirectCast(info, Microsoft.VisualBasic.ApplicationServices.AssemblyInfo).DirectoryPath
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBigPopUpBottomPanel(popUp As Object) As Object
        ' This reads a field of the big pop-up form, not of the main form. Get that form through
        ' GetBigPopUpForm.
        Return DirectCast(popUp, frmBigPopUp).PanelBottomLinks
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBigPopUpBuyLink(popUp As Object) As Object
        ' This reads the buy link field of the big pop-up form.
        Return DirectCast(popUp, frmBigPopUp).lnkBuyWeldaLio
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBlackColor() As Color
        ' This returns a fixed named color, the same on any theme.
        Return Color.Black
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBrownColor() As Color
        ' This returns a fixed named color.
        Return Color.Brown
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCellBackColor(style As Object) As Color
        ' For a style taken from GetCellStyle, an unset BackColor is Color.Empty, not the color
        ' the grid shows. The shown color is inherited from row, column or grid defaults, so
        ' ColorsEqual against it can be False.
        Return DirectCast(style, DataGridViewCellStyle).BackColor
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCellFormattedValue(cell As Object) As Object
        ' FormattedValue is the value after the cell style's Format is applied. With Format "N2"
        ' under a culture that uses a comma for thousands, 1234.5 comes out as "1,234.50".
        Return DirectCast(cell, DataGridViewCell).FormattedValue
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCellStyle(cell As Object) As Object
        ' Reading DataGridViewCell.Style creates a cell-specific style object if the cell has
        ' none, so calling this across many cells adds memory for each one.
        Return DirectCast(cell, DataGridViewCell).Style
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCellValue(cell As Object) As Object
        ' In a data-bound grid, a null database field comes back as DBNull.Value, not Nothing.
        Return DirectCast(cell, DataGridViewCell).Value
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetColumnHeaderText(column As Object) As Object
        ' HeaderText is display text and can differ from the column's Name, which GetColumnByName
        ' and GetGridCellByName look up.
        Return DirectCast(column, DataGridViewColumn).HeaderText
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetColumnVisible(column As Object) As Boolean
        ' This reads the column's own Visible flag. A hidden column keeps its data and can be
        ' shown again with SetColumnVisible.
        Return DirectCast(column, DataGridViewColumn).Visible
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetColumnWidth(column As Object) As Integer
        ' Width is in pixels.
        Return DirectCast(column, DataGridViewColumn).Width
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboBoxItems(combo As Object) As Object
        ' This returns the live items collection. Use GetComboItemCount, AddComboItem and
        ' ClearComboItems on the returned object.
        Return DirectCast(combo, ComboBox).Items
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboItemCount(items As Object) As Integer
        ' This counts the list entries, not the typed text.
        Return DirectCast(items, ComboBox.ObjectCollection).Count
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboSelectedIndex(combo As Object) As Integer
        ' SelectedIndex is -1 when nothing is selected, including when the user has typed text
        ' that matches no list entry.
        Return DirectCast(combo, ComboBox).SelectedIndex
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboSelectedItem(combo As Object) As Object
        ' SelectedItem is Nothing when SelectedIndex is -1.
        Return DirectCast(combo, ComboBox).SelectedItem
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComboText(combo As Object) As Object
        ' In DropDown style, Text can hold typed text that is not in the list, so it can differ
        ' from GetComboSelectedItem.
        Return DirectCast(combo, ComboBox).Text
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetComputerScreen(computer As Object) As Object
        ' My.Computer.Screen is the primary screen. Pass it to GetScreenWorkingArea for its usable
        ' area.
        Return DirectCast(computer, Microsoft.VisualBasic.Devices.Computer).Screen
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlBottom(target As Object) As Integer
        ' Bottom equals Top plus Height, in the parent's coordinates: Top 20 and Height 100 give
        ' 120.
        Return DirectCast(target, Control).Bottom
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlColor() As Color
        ' Despite the name, this returns SystemColors.Window, the text-area background, not
        ' SystemColors.Control.
        Return SystemColors.Window
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyModeCheckBox(settings As Object) As Object
        ' This reads the settings form's chkOneCurrencyModeExpenses. It is a separate control from
        ' the main form's field of the same name, so the two can disagree.
        Return DirectCast(settings, frmApplicationSettings).chkOneCurrencyModeExpenses
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDarkSlateColor() As Color
        ' This returns DarkSlateGray.
        Return Color.DarkSlateGray
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataRowViewValue(rowView As Object, columnName As Object) As Object
        ' DataRowView reads the named column of the current row version. An unknown column name
        ' throws ArgumentException, and a null field returns DBNull.Value.
        Return DirectCast(rowView, DataRowView)(DirectCast(columnName, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataViewCount(view As Object) As Integer
        ' A DataView counts only the rows that pass its RowFilter and RowStateFilter, so this can
        ' be lower than the table's row count.
        Return DirectCast(view, DataView).Count
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataViewRow(view As Object, index As Integer) As Object
        ' The index follows the view's current sort and filter, not the table's row order. An
        ' index outside 0 to count minus one throws.
        Return DirectCast(view, DataView)(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDefaultFont() As Object
        ' Control.DefaultFont is a shared Font instance. It can be given to SetCellStyleFont.
        Return Control.DefaultFont
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDefaultRowStyle(row As Object) As Object
        ' DefaultCellStyle applies to each cell in the row unless the cell's own Style overrides
        ' it, so coloring it colors the whole row.
        Return DirectCast(row, DataGridViewRow).DefaultCellStyle
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDisabledColor() As Color
        ' This returns SystemColors.Control, the same as ControlBackColor.
        Return SystemColors.Control
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExceptionMessage(ex As Object) As Object
        ' This returns only the Message text, without the exception type, inner exception or stack
        ' trace.
        Return DirectCast(ex, Exception).Message
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFirstDisplayedRowIndex(grid As Object) As Integer
        ' FirstDisplayedScrollingRowIndex is -1 when no row is shown. GetGridRowIndex returns the
        ' same property.
        Return DirectCast(grid, DataGridView).FirstDisplayedScrollingRowIndex
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGrayColor() As Color
        ' This returns Gray.
        Return Color.Gray
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGridCellByName(cells As Object, columnName As Object) As Object
        ' The cell collection's indexer looks the column up by name and throws ArgumentException
        ' when no column has that name.
        Return DirectCast(cells, DataGridViewCellCollection)(DirectCast(columnName, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGridCellValue(grid As Object, columnName As Object, rowIndex As Integer) As Object
        ' The grid's indexer by column name and row returns the DataGridViewCell itself, not its
        ' value. Pass the result to GetCellValue to read the value.
        Return DirectCast(grid, DataGridView)(DirectCast(columnName, String), rowIndex)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGridClipboardContent(grid As Object) As Object
        ' GetClipboardContent returns Nothing when no cell is selected or ClipboardCopyMode is
        ' Disable. Pass the result to SetClipboardData.
        Return DirectCast(grid, DataGridView).GetClipboardContent()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGridColumn(columns As Object, index As Integer) As Object
        ' The index is the position in the Columns collection, which can differ from the on-screen
        ' DisplayIndex order.
        Return DirectCast(columns, DataGridViewColumnCollection)(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGridColumnCount(grid As Object) As Integer
        ' ColumnCount includes hidden columns.
        Return DirectCast(grid, DataGridView).ColumnCount
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGridColumns(grid As Object) As Object
        ' This returns the live column collection for GetGridColumn and GetColumnByName.
        Return DirectCast(grid, DataGridView).Columns
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGridRow(rows As Object, index As Integer) As Object
        ' Reading a row through the collection's indexer unshares it, which costs memory on large
        ' grids.
        Return DirectCast(rows, DataGridViewRowCollection)(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGridRowCount(grid As Object) As Integer
        ' RowCount equals Rows.Count, including the new-row placeholder when users can add rows.
        Return DirectCast(grid, DataGridView).RowCount
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGridRowIndex(grid As Object) As Integer
        ' This reads the same property as GetFirstDisplayedRowIndex, not the current or selected
        ' row.
        Return DirectCast(grid, DataGridView).FirstDisplayedScrollingRowIndex
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGridRows(grid As Object) As Object
        ' This returns the live row collection for GetGridRow, CountGridRows and ClearGridRows.
        Return DirectCast(grid, DataGridView).Rows
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGridVisible(grid As Object) As Boolean
        ' As with CheckPanel, this reads False while any parent is hidden.
        Return DirectCast(grid, DataGridView).Visible
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetInactiveBackColor() As Color
        ' This returns SystemColors.Control, the same as ControlBackColor.
        Return SystemColors.Control
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetIOfunctionsResult(ioFunctions As Object) As Object
        ' The result of LoadColumnSettings is passed through as Object, with no conversion.
        Return DirectCast(ioFunctions, WeldaLio.IOfunctions).LoadColumnSettings()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetKeyCode(args As Object) As Keys
        ' KeyCode excludes modifier keys, so pressing Ctrl+C yields Keys.C. Check modifier keys
        ' separately when they matter.
        Return DirectCast(args, KeyEventArgs).KeyCode
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLavenderColor() As Color
        ' This returns Lavender.
        Return Color.Lavender
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetListCount(list As Object) As Integer
        ' This returns the number of elements, not the capacity that TrimList reduces.
        Return DirectCast(list, ArrayList).Count
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function BuildExportLines(form As Object, separator As Object) As Object
        ' This is a shared method with two parameters. It calls the form's instance overload that
        ' takes only the separator string, so it does not call itself.
        Return DirectCast(form, frmWeldaLioMain).BuildExportLines(DirectCast(separator, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMainNotifyIcon(mainForm As Object) As Object
        ' This reads NotifyIcon1 from the frmMain form, a different form class from this one. Get
        ' that form through GetMainForm.
        Return DirectCast(mainForm, frmMain).NotifyIcon1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMessageLabel(loadingForm As Object) As Object
        ' This reads the message label of the loading form. Get that form through
        ' GetLoadingDataForm.
        Return DirectCast(loadingForm, frmLoadingData).lblMessageText
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMonthName2(month As Integer, abbreviate As Boolean) As Object
        ' MonthName accepts 1 to 13 and uses the current culture. An abbreviated name is the
        ' culture's short form. A month outside the range throws ArgumentException.
        Return MonthName(month, abbreviate)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMonthNameText(formatInfo As Object, month As Integer) As Object
        ' Unlike GetMonthName2, this uses the culture of the DateTimeFormatInfo passed in, not the
        ' current culture. Month must be 1 to 13, or ArgumentOutOfRangeException is thrown.
        Return DirectCast(formatInfo, System.Globalization.DateTimeFormatInfo).GetMonthName(month)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNavyColor() As Color
        ' This returns Navy.
        Return Color.Navy
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNowDateTime() As Date
        ' Now is local time. GetCurrentDateTime returns the same value.
        Return Now
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetOrangeColor() As Color
        ' This returns Orange.
        Return Color.Orange
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPaleGoldenrodColor() As Color
        ' This returns PaleGoldenrod.
        Return Color.PaleGoldenrod
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPickerValue(picker As Object) As Date
        ' DateTimePicker.Value carries a time of day as well as the date. Comparing two pickers
        ' can therefore differ within one day unless only the date part is used.
        Return DirectCast(picker, DateTimePicker).Value
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetReportPeriod(reportPeriod As Object, periodText As Object) As Object
        ' This passes the period text as a String to the report period object's GetReportPeriod
        ' and returns its result unchanged.
        Return DirectCast(reportPeriod, WeldaLio.clsReportPeriod).GetReportPeriod(DirectCast(periodText, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetReportPeriodValue(reportPeriod As Object) As Object
        ' Despite the singular name, this calls GetReportPeriods and returns that result.
        Return DirectCast(reportPeriod, WeldaLio.clsReportPeriod).GetReportPeriods()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRuntimeObjectValue(value As Object) As Object
        ' GetObjectValue returns a boxed copy when the value is a boxed value type and returns
        ' reference types unchanged. A later change through the copy does not reach the original
        ' box.
        Return System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetScreenWorkingArea(screen As Object) As Rectangle
        ' WorkingArea is the screen's bounds minus taskbars and docked toolbars.
        Return DirectCast(screen, Screen).WorkingArea
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSelectedValue(combo As Object) As Object
        ' SelectedValue returns the ValueMember of the selected item when the combo has a
        ' DataSource. It is Nothing when nothing is selected.
        Return DirectCast(combo, ComboBox).SelectedValue
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSettingsFlag(settings As Object) As Boolean
        ' This returns Form.Visible for any form passed in, the same as IsFormVisible.
        Return DirectCast(settings, Form).Visible
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMyApplication() As Object
        ' My.Application gives the application object for GetApplicationInfo.
        Return My.Application
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMyComputer() As Object
        ' My.Computer gives the object that GetComputerScreen reads.
        Return My.Computer
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMyForms() As Object
        ' My.Forms creates each default form instance on first access and creates it again after
        ' it has been disposed. The Get…Form helpers below can therefore return a fresh form.
        Return My.Forms
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSilverColor() As Color
        ' This returns Silver.
        Return Color.Silver
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTabControl(popUp As Object) As Object
        ' This reads TabControl1 of the big pop-up form. SelectTabPage changes its page.
        Return DirectCast(popUp, frmBigPopUp).TabControl1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTableByName(tables As Object, tableName As Object) As Object
        ' The table collection's name lookup returns Nothing when no table has that name. The
        ' lookup ignores case unless two tables differ only by case.
        Return DirectCast(tables, DataTableCollection)(DirectCast(tableName, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTablesCollection(dataSet As Object) As Object
        ' This returns the data set's live table collection for GetTableByName.
        Return DirectCast(dataSet, DataSet).Tables
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBoxText(textBox As Object) As Object
        ' The cast needs a TextBox. A RichTextBox fails here, although SetTextBoxBaseBackColor
        ' accepts one.
        Return DirectCast(textBox, TextBox).Text
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripItem(items As Object, index As Integer) As Object
        ' The index follows the collection order, and hidden items still count.
        Return DirectCast(items, ToolStripItemCollection)(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolStripItems(toolStrip As Object) As Object
        ' MenuStrip and ContextMenuStrip derive from ToolStrip, so either one is accepted.
        Return DirectCast(toolStrip, ToolStrip).Items
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWeekday(value As Date, firstDay As FirstDayOfWeek) As Integer
        ' Weekday counts from firstDay as 1. With FirstDayOfWeek.Monday, a Monday gives 1 and a
        ' Sunday gives 7. With FirstDayOfWeek.Sunday, a Sunday gives 1 and a Saturday gives 7.
        Return Weekday(value, firstDay)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWeekendColor() As Color
        ' Despite the name, this is just the fixed color MistyRose.
        Return Color.MistyRose
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWhiteColor() As Color
        ' This returns White.
        Return Color.White
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWhiteSmokeColor() As Color
        ' This returns WhiteSmoke.
        Return Color.WhiteSmoke
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsComboBoxFocused(combo As Object) As Boolean
        ' Focused is True only when the combo itself has keyboard focus.
        Return DirectCast(combo, ComboBox).Focused
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsControlFocused(target As Object) As Boolean
        ' Focused is False when the keyboard focus is on a child control instead.
        Return DirectCast(target, Control).Focused
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsControlVisible(target As Object) As Boolean
        ' This reads the same property as CheckPanel.
        Return DirectCast(target, Control).Visible
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsFormVisible(form As Object) As Boolean
        ' This reads the same property as GetSettingsFlag.
        Return DirectCast(form, Form).Visible
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsTimerEnabled(timer As Object) As Boolean
        ' Enabled is True while the timer is running. StartTimer and SetTimerEnabled(True) both
        ' make it True.
        Return DirectCast(timer, Timer).Enabled
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsTopMost(form As Object) As Boolean
        ' This reads whether the form stays above windows that are not topmost.
        Return DirectCast(form, Form).TopMost
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function LightBlueColor() As Color
        ' This returns LightBlue.
        Return Color.LightBlue
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function LightGreenColor() As Color
        ' This returns LightGreen.
        Return Color.LightGreen
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function LightSteelBlueColor() As Color
        ' This returns LightSteelBlue.
        Return Color.LightSteelBlue
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function LightYellowColor() As Color
        ' This returns LightYellow.
        Return Color.LightYellow
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ListContains(list As Object, item As Object) As Boolean
        ' Contains uses Equals, so two separate boxed integers holding 5 match. Reference types
        ' without an Equals override match only when they are the same instance.
        Return DirectCast(list, ArrayList).Contains(item)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function NeutralBackColor() As Color
        ' This returns SystemColors.Control, the same as ControlBackColor.
        Return SystemColors.Control
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function NormalBackColor() As Color
        ' This returns SystemColors.Control as well.
        Return SystemColors.Control
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function PaleGreenColor() As Color
        ' This returns PaleGreen.
        Return Color.PaleGreen
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ParseDate(text As Object) As Date
        ' CDate keeps any time part of the text. ParseDateValue drops it.
        Return CDate(DirectCast(text, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ParseDateValue(text As Object) As Date
        ' DateValue keeps only the date. Text that includes a time returns that date at midnight,
        ' and text it cannot read throws InvalidCastException.
        Return DateValue(DirectCast(text, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ParseStringToDouble(text As Object) As Double
        ' Double.Parse uses the current culture and by default allows thousands separators, so
        ' "1,234.5" is 1234.5 under a comma-thousands culture. Text it cannot read throws
        ' FormatException, and Nothing throws ArgumentNullException.
        Return Double.Parse(DirectCast(text, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ReadCurrencyValue(adapter As Object) As Object
        ' Despite the name, this returns the currency adapter's Connection object, not a value
        ' read from the table.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.CurrencyTableAdapter).Connection
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RefreshControlView(target As Object)
        ' Refresh invalidates the control and its children and repaints them at once, so a label
        ' change shows even while a long operation keeps the message loop busy.
        DirectCast(target, Control).Refresh()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ResetBindingSourceState(bindingSource As Object, metadataChanged As Boolean)
        ' When metadataChanged is True, bound controls re-read the column schema as well as the
        ' values, which is needed after columns are added or removed.
        DirectCast(bindingSource, BindingSource).ResetBindings(metadataChanged)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function RestrictedBackColor() As Color
        ' This returns SystemColors.Control, the same as ControlBackColor.
        Return SystemColors.Control
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RunFixMissingCurrency(fixer As Object)
        ' This calls FixMissingCurrency on the currency fixer object that is passed in.
        DirectCast(fixer, clsFixMissingCurrencyInExpenses).FixMissingCurrency()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SelectAllGridCells(grid As Object)
        ' SelectAll selects according to the grid's SelectionMode. Afterwards
        ' GetGridClipboardContent covers every cell or row it selected.
        DirectCast(grid, DataGridView).SelectAll()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SelectTabPage(tabControl As Object, index As Integer)
        ' Setting SelectedIndex raises the tab control's SelectedIndexChanged event. An index
        ' outside the page range throws ArgumentOutOfRangeException.
        DirectCast(tabControl, TabControl).SelectedIndex = index
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetArrayValueAt(array As Object, value As Object, index As Integer)
        ' The value comes before the index, which is the reverse of SetListItem, where the index
        ' comes first. A value the array's element type cannot hold throws InvalidCastException.
        DirectCast(array, Array).SetValue(value, index)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCellForeColor(style As Object, color As Color)
        ' This changes the ForeColor of the style object passed in. A row's DefaultCellStyle
        ' affects the whole row, and a cell's own Style affects only that cell.
        DirectCast(style, DataGridViewCellStyle).ForeColor = color
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCellStyleBackColor(style As Object, color As Color)
        ' A cell's own Style BackColor takes precedence over the row default that
        ' GetDefaultRowStyle returns.
        DirectCast(style, DataGridViewCellStyle).BackColor = color
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCellStyleFont(style As Object, font As Object)
        ' The font must be a Font object, for example the one from GetDefaultFont.
        DirectCast(style, DataGridViewCellStyle).Font = DirectCast(font, Font)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCellValue(cell As Object, value As Object)
        ' In a bound grid, the new value is pushed to the data source, and a value of the wrong
        ' type raises the grid's DataError event.
        DirectCast(cell, DataGridViewCell).Value = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetChecked(checkBox As Object, value As Boolean)
        ' Setting Checked raises CheckedChanged only when the value actually changes, and the
        ' handlers run before this returns. SetControlState and SetCheckBoxChecked do the same.
        DirectCast(checkBox, CheckBox).Checked = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetClipboardCopyMode(grid As Object, mode As DataGridViewClipboardCopyMode)
        ' The mode decides whether GetGridClipboardContent includes header text.
        DirectCast(grid, DataGridView).ClipboardCopyMode = mode
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetClipboardData(data As Object)
        ' This goes through the Windows clipboard, which needs an STA thread, or
        ' ThreadStateException is thrown. With this overload the data is not kept after the
        ' program exits.
        Clipboard.SetDataObject(data)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetColumnDividerWidth(column As Object, width As Integer)
        ' The divider is an extra line, width pixels wide, on the column's right edge. It adds to
        ' the visual width of the column.
        DirectCast(column, DataGridViewColumn).DividerWidth = width
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetColumnHeaderText(column As Object, text As Object)
        ' This changes only the caption; lookups by name still use the column's Name.
        DirectCast(column, DataGridViewColumn).HeaderText = DirectCast(text, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetColumnVisible(column As Object, value As Boolean)
        ' This hides or shows the column without removing it or its data.
        DirectCast(column, DataGridViewColumn).Visible = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboBoxBackColor(combo As Object, color As Color)
        ' This changes the background of the combo's edit area.
        DirectCast(combo, ComboBox).BackColor = color
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboBoxDropDownStyle(combo As Object, style As ComboBoxStyle)
        ' DropDownList stops the user from typing free text. DropDown allows it, so GetComboText
        ' may then return text that is not in the list.
        DirectCast(combo, ComboBox).DropDownStyle = style
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboSelectedIndex(combo As Object, index As Integer)
        ' Setting SelectedIndex raises SelectedIndexChanged. -1 clears the selection, and any
        ' other value outside the list throws ArgumentOutOfRangeException.
        DirectCast(combo, ComboBox).SelectedIndex = index
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboSelectedItem(combo As Object, item As Object)
        ' Setting SelectedItem raises SelectedIndexChanged when the selection changes.
        DirectCast(combo, ComboBox).SelectedItem = item
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboSelectedText(combo As Object, text As Object)
        ' SelectedText replaces only the highlighted part of the edit text. It does not pick a
        ' list entry.
        DirectCast(combo, ComboBox).SelectedText = DirectCast(text, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboText(combo As Object, text As Object)
        ' This sets the combo's Text property, which differs from SelectedText above in that it
        ' replaces the whole text.
        DirectCast(combo, ComboBox).Text = DirectCast(text, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlCursor(target As Object, cursor As Object)
        ' The cursor shows only while the pointer is over this control. GetWaitCursor gives the
        ' busy cursor.
        DirectCast(target, Control).Cursor = DirectCast(cursor, Cursor)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlForeColor(target As Object, color As Color)
        ' Child controls inherit ForeColor unless they have their own set.
        DirectCast(target, Control).ForeColor = color
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlState(checkBox As Object, value As Boolean)
        ' This does the same as SetChecked, including raising CheckedChanged.
        DirectCast(checkBox, CheckBox).Checked = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlText(target As Object, text As Object)
        ' This accepts any Control, while SetLabelText and SetTextBoxText demand a Label or a
        ' TextBox.
        DirectCast(target, Control).Text = DirectCast(text, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlVisible(target As Object, value As Boolean)
        ' Showing a control whose parent is hidden leaves it invisible, and IsControlVisible keeps
        ' reading False until the parent is shown.
        DirectCast(target, Control).Visible = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetDataViewSort(view As Object, sort As Object)
        ' The sort string lists columns with optional ASC or DESC, for example "Name ASC, Total
        ' DESC". A column name that does not exist throws. Changing the sort reorders the index
        ' that GetDataViewRow uses.
        DirectCast(view, DataView).Sort = DirectCast(sort, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFirstDisplayedRowIndex(grid As Object, index As Integer)
        ' The index must refer to an existing, visible row, or ArgumentOutOfRangeException is
        ' thrown.
        DirectCast(grid, DataGridView).FirstDisplayedScrollingRowIndex = index
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFormOpacity(form As Object, value As Double)
        ' Opacity runs from 0.0, fully transparent, to 1.0, opaque; 0.5 is half transparent.
        ' Values outside that range are clamped.
        DirectCast(form, Form).Opacity = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetGridAutoSizeMode(grid As Object, mode As DataGridViewAutoSizeColumnsMode)
        ' This is a lasting mode, unlike the one-time sizing that AutoResizeGridColumns does. Fill
        ' mode spreads the columns across the grid's width.
        DirectCast(grid, DataGridView).AutoSizeColumnsMode = mode
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetGridDataSource(grid As Object, source As Object)
        ' Setting DataSource rebuilds the rows from the source, and Nothing unbinds the grid.
        DirectCast(grid, DataGridView).DataSource = source
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetGridRowCount(grid As Object, count As Integer)
        ' Setting RowCount on a bound grid throws InvalidOperationException. Lowering it removes
        ' rows from the end.
        DirectCast(grid, DataGridView).RowCount = count
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetItemVisible(item As Object, value As Boolean)
        ' This hides a menu item, a toolbar button or a separator; each derives from
        ' ToolStripItem.
        DirectCast(item, ToolStripItem).Visible = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetLabelText(label As Object, text As Object)
        ' The cast needs a Label, and a LinkLabel qualifies because it derives from Label.
        DirectCast(label, Label).Text = DirectCast(text, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetListItem(list As Object, index As Integer, value As Object)
        ' This replaces an existing element; it cannot append. The index must lie between 0 and
        ' count minus one, or ArgumentOutOfRangeException is thrown.
        DirectCast(list, ArrayList)(index) = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetMenuItemEnabled(item As Object, value As Boolean)
        ' A disabled item stays visible but greyed out and does not raise Click.
        DirectCast(item, ToolStripItem).Enabled = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetPickerValue(picker As Object, value As Date)
        ' Setting Value raises ValueChanged when the value changes. A date outside MinDate or
        ' MaxDate throws ArgumentOutOfRangeException.
        DirectCast(picker, DateTimePicker).Value = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTextBoxBaseBackColor(textBox As Object, color As Color)
        ' This accepts both TextBox and RichTextBox. Once BackColor is set, a read-only box keeps
        ' that color instead of the default grey.
        DirectCast(textBox, TextBoxBase).BackColor = color
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTextBoxBaseReadOnly(textBox As Object, value As Boolean)
        ' A read-only box still allows text to be selected and copied.
        DirectCast(textBox, TextBoxBase).ReadOnly = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTextBoxText(textBox As Object, text As Object)
        ' Setting Text raises TextChanged, and the handlers run before this returns.
        DirectCast(textBox, TextBox).Text = DirectCast(text, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTimerEnabled(timer As Object, value As Boolean)
        ' True starts the timer and False stops it, the same as StartTimer and StopTimer.
        DirectCast(timer, Timer).Enabled = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetToolTipText(item As Object, text As Object)
        ' The tooltip shows on hover only when the owning ToolStrip has ShowItemToolTips turned
        ' on.
        DirectCast(item, ToolStripItem).ToolTipText = DirectCast(text, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTopMost(form As Object, value As Boolean)
        ' A topmost form stays above windows that are not topmost, even when it does not have
        ' focus.
        DirectCast(form, Form).TopMost = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetWindowState(form As Object, state As FormWindowState)
        ' Setting WindowState raises the form's Resize event.
        DirectCast(form, Form).WindowState = state
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SortGridByColumn(grid As Object, column As Object, direction As System.ComponentModel.ListSortDirection)
        ' Sort throws InvalidOperationException in virtual mode, or when the grid is data-bound
        ' and the column is not.
        DirectCast(grid, DataGridView).Sort(DirectCast(column, DataGridViewColumn), direction)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SortList(list As Object)
        ' Sort needs the elements to be mutually comparable, such as all strings. A mix like
        ' strings and integers throws InvalidOperationException.
        DirectCast(list, ArrayList).Sort()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub StartProcess2(path As Object)
        ' A path to a missing file throws Win32Exception, and the started process runs on
        ' independently of this program.
        Process.Start(DirectCast(path, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub StartTimer(timer As Object)
        ' This is the same as SetTimerEnabled(True).
        DirectCast(timer, Timer).Start()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub StopTimer(timer As Object)
        ' This is the same as SetTimerEnabled(False).
        DirectCast(timer, Timer).Stop()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function TanColor() As Color
        ' This returns Tan.
        Return Color.Tan
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function TextStartsWith(text As Object, prefix As Object) As Boolean
        ' StartsWith compares using the current culture, and a Nothing prefix throws
        ' ArgumentNullException.
        Return DirectCast(text, String).StartsWith(DirectCast(prefix, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ToLowerText(text As Object) As Object
        ' ToLower uses the current culture. Under Turkish, "I" becomes a dotless "ı", so a
        ' case-folded comparison can fail there.
        Return DirectCast(text, String).ToLower()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub TrimList(list As Object)
        ' TrimToSize sets the capacity to the current count; it does not remove elements.
        DirectCast(list, ArrayList).TrimToSize()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function TruncateValue(value As Double) As Double
        ' Fix truncates toward zero: 2.7 gives 2 and -2.7 gives -2, where Int would give -3 for
        ' the negative case.
        Return Fix(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function WheatColor() As Color
        ' This returns Wheat.
        Return Color.Wheat
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub WriteTextLine(writer As Object, text As Object)
        ' WriteLine appends Environment.NewLine. The text is buffered until the writer is flushed
        ' or CloseStreamWriter runs.
        DirectCast(writer, System.IO.StreamWriter).WriteLine(DirectCast(text, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRowCell(cells As Object, index As Integer) As Object
        ' This reads by position in the row's cell collection, which follows column index, not
        ' display order.
        Return DirectCast(cells, DataGridViewCellCollection)(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMainForm(forms As Object) As Object
        ' This returns frmMain's default instance from My.Forms, which is created if none exists.
        Return DirectCast(forms, My.MyProject.MyForms).frmMain
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetBigPopUpForm(forms As Object) As Object
        ' This returns the big pop-up's default instance, for use with GetTabControl and the
        ' pop-up field getters.
        Return DirectCast(forms, My.MyProject.MyForms).frmBigPopUp
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataForm(forms As Object) As Object
        ' This returns the data form's default instance, for use with ShowDataPanel and
        ' GetTasksTypesPanel.
        Return DirectCast(forms, My.MyProject.MyForms).frmData
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLoadingDataForm(forms As Object) As Object
        ' This returns the loading form's default instance, for use with GetMessageLabel.
        Return DirectCast(forms, My.MyProject.MyForms).frmLoadingData
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTaskForm(forms As Object) As Object
        ' This returns the task form's default instance.
        Return DirectCast(forms, My.MyProject.MyForms).frmTask
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPreparingReportForm(forms As Object) As Object
        ' This returns the preparing-report form's default instance.
        Return DirectCast(forms, My.MyProject.MyForms).frmPreparingReport
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPreparingReportWindow(forms As Object) As Object
        ' This returns the same default instance as GetPreparingReportForm.
        Return DirectCast(forms, My.MyProject.MyForms).frmPreparingReport
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectForm(forms As Object) As Object
        ' This returns the project form's default instance.
        Return DirectCast(forms, My.MyProject.MyForms).frmProject
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetApplicationSettingsForm(forms As Object) As Object
        ' This returns the settings form's default instance, for use with GetCurrencyModeCheckBox.
        Return DirectCast(forms, My.MyProject.MyForms).frmApplicationSettings
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAboutForm(forms As Object) As Object
        ' This returns the about form's default instance.
        Return DirectCast(forms, My.MyProject.MyForms).frmAbout
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpenseForm(forms As Object) As Object
        ' This returns the expense form's default instance.
        Return DirectCast(forms, My.MyProject.MyForms).frmExpense
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPleaseWaitForm(forms As Object) As Object
        ' This returns the please-wait form's default instance.
        Return DirectCast(forms, My.MyProject.MyForms).frmPleaseWait
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ShowDataPanel(dataForm As Object, panelName As Object)
        ' The panel name goes to the data form's ShowPanel as a String. A boxed non-string throws
        ' InvalidCastException in the cast.
        DirectCast(dataForm, frmData).ShowPanel(DirectCast(panelName, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWeldaLioDbDataSet(form As Object) As Object
        ' This returns the main form's typed data set field. Pass it to the Get…Table helpers,
        ' GetTablesCollection or UpdateTasksList.
        Return DirectCast(form, frmWeldaLioMain).WeldaLioDbDataSet
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAssignEmployeesTableAdapter(form As Object) As Object
        ' FillAssignEmployees and GetAssignEmployeesAdapterSource cast their argument to this
        ' adapter's type.
        Return DirectCast(form, frmWeldaLioMain).AssignEmployeesToProjectsTableAdapter
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAssignEmployeesTable(dataSet As Object) As Object
        ' This returns the typed AssignEmployeesToProjects table, which FillAssignEmployees fills.
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).AssignEmployeesToProjects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientsTable(dataSet As Object) As Object
        ' This returns the typed Clients table, which FillClientsTable fills.
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).Clients
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesTypesTable(dataSet As Object) As Object
        ' This returns the typed ExpensesTypes table, which FillExpensesTypesTable fills.
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).ExpensesTypes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectExpensesDisplayTable(dataSet As Object) As Object
        ' This returns the typed ProjectExpensesDisplay table, which FillProjectExpensesDisplay
        ' fills.
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).ProjectExpensesDisplay
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsDisplayTable(dataSet As Object) As Object
        ' This returns the typed ProjectsDisplay table, which FillProjectsDisplay and
        ' FillProjectsDisplayByConditions fill.
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).ProjectsDisplay
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsListTable(dataSet As Object) As Object
        ' This returns the typed ProjectsList table, which FillProjectsListTable fills.
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).ProjectsList
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsTable(dataSet As Object) As Object
        ' This returns the typed Projects table, which FindProjectRow searches and
        ' FillProjectsTable fills.
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).Projects
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesTable(dataSet As Object) As Object
        ' This returns the typed TasksTypes table, which FillTasksTypesTable fills.
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).TasksTypes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTodayTasksDisplay(dataSet As Object) As Object
        ' This returns the typed TodayTasksDisplay table, which FillTodayTasksDisplay fills.
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).TodayTasksDisplay
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillAssignEmployees(adapter As Object, table As Object) As Integer
        ' The Fill wrappers return the number of rows the adapter loaded. The adapter and the
        ' table must be the matching typed pair, or the casts throw InvalidCastException.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.AssignEmployeesToProjectsTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.AssignEmployeesToProjectsDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillClientsTable(adapter As Object, table As Object) As Integer
        ' This loads the clients table through its typed adapter and returns the row count.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.ClientsTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.ClientsDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillCurrency(adapter As Object, table As Object) As Integer
        ' This loads the currency table and returns the row count.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.CurrencyTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.CurrencyDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillEmployeesByStatus(adapter As Object, table As Object) As Integer
        ' Despite the name, this calls the same plain Fill as FillEmployeesTable. No status filter
        ' is applied here.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.EmployeesDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillExpensesTypesTable(adapter As Object, table As Object) As Integer
        ' This loads the expense types table.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.ExpensesTypesTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.ExpensesTypesDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillProjectExpensesDisplay(adapter As Object, table As Object) As Integer
        ' This loads the project expenses display table.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.ProjectExpensesDisplayTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.ProjectExpensesDisplayDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillProjectsDisplay(adapter As Object, table As Object) As Integer
        ' This loads the projects display table with no conditions.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsDisplayTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.ProjectsDisplayDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillProjectsDisplayByConditions(adapter As Object, table As Object, fromDate As Date, toDate As Date, status As Object, billing As Object, manager As Object, extra As Object, client As Object) As Integer
        ' The arguments go on in this order: from date, to date, then the status, billing,
        ' manager, extra and client texts. Each text must be a String or Nothing, because a boxed
        ' number throws in its DirectCast. Swapping two texts still compiles but filters on the
        ' wrong field.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsDisplayTableAdapter).FillByMultipleConditions(DirectCast(table, MilaTra.WeldaLioDbDataSet.ProjectsDisplayDataTable), fromDate, toDate, DirectCast(status, String), DirectCast(billing, String), DirectCast(manager, String), DirectCast(extra, String), DirectCast(client, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillProjectsListTable(adapter As Object, table As Object) As Integer
        ' This loads the projects list table.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsListTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.ProjectsListDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillProjectsTable(adapter As Object, table As Object) As Integer
        ' This loads the projects table that FindProjectRow then searches by key.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.ProjectsDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillTasksTypesTable(adapter As Object, table As Object) As Integer
        ' This loads the task types table.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.TasksTypesTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.TasksTypesDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillTodayTasksDisplay(adapter As Object, table As Object) As Integer
        ' This loads the today tasks display table.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.TodayTasksDisplayTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.TodayTasksDisplayDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function UpdateTasksList(adapter As Object, dataSet As Object) As Integer
        ' Update writes the pending inserts, updates and deletes of the data set's task list table
        ' and returns the number of rows affected. An update that affects no row throws
        ' DBConcurrencyException.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.TasksListTableAdapter).Update(DirectCast(dataSet, MilaTra.WeldaLioDbDataSet))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetAssignEmployeesAdapterSource(adapter As Object) As Object
        ' The adapter source helpers return each adapter's Connection object, not data.
        ' CloseOleDbConnection can close it.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.AssignEmployeesToProjectsTableAdapter).Connection
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClientsAdapterSource(adapter As Object) As Object
        ' This returns the clients adapter's Connection.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.ClientsTableAdapter).Connection
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesAdapterSource(adapter As Object) As Object
        ' This returns the employees adapter's Connection.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter).Connection
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetExpensesTypesAdapterSource(adapter As Object) As Object
        ' This returns the expense types adapter's Connection.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.ExpensesTypesTableAdapter).Connection
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectExpensesDisplayAdapterSource(adapter As Object) As Object
        ' This returns the project expenses display adapter's Connection.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.ProjectExpensesDisplayTableAdapter).Connection
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsAdapterSource(adapter As Object) As Object
        ' This returns the projects adapter's Connection.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter).Connection
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsExpensesAdapterSource(adapter As Object) As Object
        ' This returns the projects expenses adapter's Connection.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsExpensesTableAdapter).Connection
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetProjectsListAdapterSource(adapter As Object) As Object
        ' This returns the projects list adapter's Connection.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsListTableAdapter).Connection
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksBetweenDatesAdapterSource(adapter As Object) As Object
        ' This returns the tasks-between-dates adapter's Connection.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.TasksListBetweenDatesTableAdapter).Connection
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksListAdapterSource(adapter As Object) As Object
        ' This returns the task list adapter's Connection.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.TasksListTableAdapter).Connection
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesAdapterSource(adapter As Object) As Object
        ' This returns the task types adapter's Connection.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.TasksTypesTableAdapter).Connection
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTodayTasksAdapterSource(adapter As Object) As Object
        ' This returns the today tasks adapter's Connection.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.TodayTasksDisplayTableAdapter).Connection
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ShowMessageBox(text As Object) As DialogResult
        ' This shows a modal box with an OK button only and returns DialogResult.OK once it is
        ' closed.
        Return MessageBox.Show(DirectCast(text, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ShowMessageBox(text As Object, caption As Object, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
        ' This overload sets the caption, buttons and icon, and the returned DialogResult tells
        ' which button was pressed, for example Yes or No with YesNo buttons.
        Return MessageBox.Show(DirectCast(text, String), DirectCast(caption, String), buttons, icon)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ShowMessage(text As Object, style As MsgBoxStyle, title As Object) As MsgBoxResult
        ' MsgBox combines buttons, icon and default button in one MsgBoxStyle value and returns a
        ' MsgBoxResult, not a DialogResult.
        Return MsgBox(DirectCast(text, String), style, DirectCast(title, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function RoundValue(value As Double) As Double
        ' Math.Round rounds halves to even: 2.5 gives 2 and 3.5 gives 4, unlike school rounding.
        Return Math.Round(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function RoundValue(value As Double, digits As Integer) As Double
        ' This rounds to the given number of decimals: 1.236 with 2 digits gives 1.24. Digits must
        ' be 0 to 15, or ArgumentOutOfRangeException is thrown.
        Return Math.Round(value, digits)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetArrayValue(array As Object, row As Integer, column As Integer) As Object
        ' This reads a two-dimensional array at row and column. A one-dimensional array throws
        ' ArgumentException, and so should use GetArrayValueAt.
        Return DirectCast(array, Array).GetValue(row, column)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetArrayValue(array As Object, value As Object, row As Integer, column As Integer)
        ' As in SetArrayValueAt, the value comes before the indices.
        DirectCast(array, Array).SetValue(value, row, column)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDataRowValue(row As Object, columnName As Object) As Object
        ' This reads the current version of the named column. A deleted row throws
        ' DeletedRowInaccessibleException, and a null field returns DBNull.Value.
        Return DirectCast(row, DataRow)(DirectCast(columnName, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetColumnByName(columns As Object, columnName As Object) As Object
        ' This looks the column up by Name, not HeaderText.
        Return DirectCast(columns, DataGridViewColumnCollection)(DirectCast(columnName, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ShowExpensesReport(form As Object)
        ' This calls the form's parameterless ShowExpensesReport; the shared wrapper differs by
        ' its parameter, so the call does not return to itself.
        DirectCast(form, frmWeldaLioMain).ShowExpensesReport()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RefreshExpensesReport(form As Object)
        ' Despite the different name, this calls the same ShowExpensesReport as the wrapper above.
        DirectCast(form, frmWeldaLioMain).ShowExpensesReport()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CheckSingleExpensesCurrency(form As Object) As Boolean
        ' This returns the form method's Boolean result unchanged.
        Return DirectCast(form, frmWeldaLioMain).CheckSingleExpensesCurrency()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub BuildEmployeesExpensesGrid(form As Object)
        ' This runs the form's employees expenses grid builder.
        DirectCast(form, frmWeldaLioMain).BuildEmployeesExpensesGrid()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub BuildProjectsExpensesGrid(form As Object)
        ' This runs the form's projects expenses grid builder.
        DirectCast(form, frmWeldaLioMain).BuildProjectsExpensesGrid()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ValidateLessThanEmployeesHours(form As Object) As Boolean
        ' The Validate wrappers return each form check's Boolean result unchanged. Each one calls
        ' the instance method with the same name.
        Return DirectCast(form, frmWeldaLioMain).ValidateLessThanEmployeesHours()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ValidateMoreThanEmployeesHours(form As Object) As Boolean
        ' This returns the form's more-than check for employees hours.
        Return DirectCast(form, frmWeldaLioMain).ValidateMoreThanEmployeesHours()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ValidateLessThanProjectsHours(form As Object) As Boolean
        ' This returns the form's less-than check for projects hours.
        Return DirectCast(form, frmWeldaLioMain).ValidateLessThanProjectsHours()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ValidateMoreThanProjectsHours(form As Object) As Boolean
        ' This returns the form's more-than check for projects hours.
        Return DirectCast(form, frmWeldaLioMain).ValidateMoreThanProjectsHours()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ValidateLessThanEmployeesBilling(form As Object) As Boolean
        ' This returns the form's less-than check for employees billing.
        Return DirectCast(form, frmWeldaLioMain).ValidateLessThanEmployeesBilling()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ValidateMoreThanEmployeesBilling(form As Object) As Boolean
        ' This returns the form's more-than check for employees billing.
        Return DirectCast(form, frmWeldaLioMain).ValidateMoreThanEmployeesBilling()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ValidateLessThanProjectsBilling(form As Object) As Boolean
        ' This returns the form's less-than check for projects billing.
        Return DirectCast(form, frmWeldaLioMain).ValidateLessThanProjectsBilling()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ValidateMoreThanProjectsBilling(form As Object) As Boolean
        ' This returns the form's more-than check for projects billing.
        Return DirectCast(form, frmWeldaLioMain).ValidateMoreThanProjectsBilling()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ValidateLessThanEmployeesExpenses(form As Object) As Boolean
        ' This returns the form's less-than check for employees expenses.
        Return DirectCast(form, frmWeldaLioMain).ValidateLessThanEmployeesExpenses()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ValidateMoreThanEmployeesExpenses(form As Object) As Boolean
        ' This returns the form's more-than check for employees expenses.
        Return DirectCast(form, frmWeldaLioMain).ValidateMoreThanEmployeesExpenses()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ValidateLessThanProjectsExpenses(form As Object) As Boolean
        ' This returns the form's less-than check for projects expenses.
        Return DirectCast(form, frmWeldaLioMain).ValidateLessThanProjectsExpenses()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ValidateMoreThanProjectsExpenses(form As Object) As Boolean
        ' This returns the form's more-than check for projects expenses.
        Return DirectCast(form, frmWeldaLioMain).ValidateMoreThanProjectsExpenses()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub UpdateExpensesTotals(form As Object)
        ' The name says Update, but the form method it calls is CalculateExpensesTotals.
        DirectCast(form, frmWeldaLioMain).CalculateExpensesTotals()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub EditSelectedProject(form As Object)
        ' This calls the form's EditProject method.
        DirectCast(form, frmWeldaLioMain).EditProject()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub DeleteSelectedProject(form As Object)
        ' This calls the form's DeleteProject method.
        DirectCast(form, frmWeldaLioMain).DeleteProject()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub DeleteExpense(form As Object)
        ' This calls DeleteSelectedExpense, a name that differs from the wrapper's.
        DirectCast(form, frmWeldaLioMain).DeleteSelectedExpense()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub EditSelectedExpense(form As Object)
        ' This calls the form's EditExpense method.
        DirectCast(form, frmWeldaLioMain).EditExpense()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub EditSelectedTask(form As Object)
        ' This calls the form's EditTask method.
        DirectCast(form, frmWeldaLioMain).EditTask()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub LoadProjectsReport(form As Object)
        ' This calls the form's LoadProjectsReport, which is separate from ReloadProjectsReport,
        ' called by RefreshProjectsReport.
        DirectCast(form, frmWeldaLioMain).LoadProjectsReport()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ReapplyProjectsPeriod(form As Object)
        ' This calls the same ApplyProjectsPeriod as the ApplyProjectsPeriod wrapper further down.
        DirectCast(form, frmWeldaLioMain).ApplyProjectsPeriod()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RefreshProjectsReport(form As Object)
        ' The name says Refresh, but the form method it calls is ReloadProjectsReport.
        DirectCast(form, frmWeldaLioMain).ReloadProjectsReport()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ReloadExpensesReport(form As Object)
        ' This calls the form's ReloadExpensesReport, which is distinct from ShowExpensesReport.
        DirectCast(form, frmWeldaLioMain).ReloadExpensesReport()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ShowActivityReport(form As Object)
        ' This calls ShowActivityReport, which five other wrappers below also call, so they are
        ' interchangeable.
        DirectCast(form, frmWeldaLioMain).ShowActivityReport()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ApplyExpensesPeriod(form As Object)
        ' This calls the same form method as ReapplyExpensesPeriod.
        DirectCast(form, frmWeldaLioMain).ApplyExpensesPeriod()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ApplyActivityPeriod(form As Object)
        ' This calls the same form method as ReapplyActivityPeriod.
        DirectCast(form, frmWeldaLioMain).ApplyActivityPeriod()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ApplyActivityClientMode(form As Object)
        ' This calls the form's ApplyActivityClientMode.
        DirectCast(form, frmWeldaLioMain).ApplyActivityClientMode()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ApplyExpensesClientMode(form As Object)
        ' This calls the form's ApplyExpensesClientMode.
        DirectCast(form, frmWeldaLioMain).ApplyExpensesClientMode()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ApplyProjectsMinimizedView(form As Object)
        ' This calls the form's ApplyProjectsMinimizedView.
        DirectCast(form, frmWeldaLioMain).ApplyProjectsMinimizedView()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ApplyActivityColumns(form As Object, viewMode As Object)
        ' The activity, expenses and projects column wrappers all call the same
        ' ApplyColumnVisibility. Only the viewMode string decides which columns are affected, so
        ' the wrapper name does not limit it.
        DirectCast(form, frmWeldaLioMain).ApplyColumnVisibility(DirectCast(viewMode, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ApplyExpensesColumns(form As Object, viewMode As Object)
        ' This calls the same method as ApplyActivityColumns; only viewMode matters.
        DirectCast(form, frmWeldaLioMain).ApplyColumnVisibility(DirectCast(viewMode, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ApplyProjectsColumns(form As Object, viewMode As Object)
        ' This also calls ApplyColumnVisibility with the given view mode.
        DirectCast(form, frmWeldaLioMain).ApplyColumnVisibility(DirectCast(viewMode, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ReloadFilterLists(form As Object)
        ' The name says Reload, but the form method it calls is LoadFilterLists.
        DirectCast(form, frmWeldaLioMain).LoadFilterLists()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub PopulateActivityPeriods(form As Object)
        ' This fills the activity period choices through the form.
        DirectCast(form, frmWeldaLioMain).PopulateActivityPeriods()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub PopulateExpensesPeriods(form As Object)
        ' This fills the expenses period choices through the form.
        DirectCast(form, frmWeldaLioMain).PopulateExpensesPeriods()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub PopulateExpensesReportTypes(form As Object)
        ' This fills the expenses report type choices through the form.
        DirectCast(form, frmWeldaLioMain).PopulateExpensesReportTypes()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub PopulateActivityReportTypes(form As Object)
        ' This fills the activity report type choices through the form.
        DirectCast(form, frmWeldaLioMain).PopulateActivityReportTypes()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub PopulateProjectsPeriods(form As Object)
        ' This fills the projects period choices through the form.
        DirectCast(form, frmWeldaLioMain).PopulateProjectsPeriods()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ReapplyActivityPeriod(form As Object)
        ' This calls the same form method as ApplyActivityPeriod.
        DirectCast(form, frmWeldaLioMain).ApplyActivityPeriod()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ReapplyExpensesPeriod(form As Object)
        ' This calls the same form method as ApplyExpensesPeriod.
        DirectCast(form, frmWeldaLioMain).ApplyExpensesPeriod()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ApplyProjectsPeriod(form As Object)
        ' This calls the same form method as ReapplyProjectsPeriod.
        DirectCast(form, frmWeldaLioMain).ApplyProjectsPeriod()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ApplyManagementPeriod(form As Object)
        ' This calls the form's ApplyManagementPeriod.
        DirectCast(form, frmWeldaLioMain).ApplyManagementPeriod()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub LoadProjectNames(form As Object)
        ' This calls the form's LoadProjectNames.
        DirectCast(form, frmWeldaLioMain).LoadProjectNames()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RefreshProjectList(form As Object)
        ' This calls the form's RefreshProjectList.
        DirectCast(form, frmWeldaLioMain).RefreshProjectList()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RefreshControlStates(form As Object)
        ' This calls the form's RefreshControlStates.
        DirectCast(form, frmWeldaLioMain).RefreshControlStates()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ApplyLayoutState(form As Object)
        ' This calls the form's ApplyLayoutState.
        DirectCast(form, frmWeldaLioMain).ApplyLayoutState()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ReloadActivityReport(form As Object)
        ' This calls ShowActivityReport, the same as ShowActivityReport above.
        DirectCast(form, frmWeldaLioMain).ShowActivityReport()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub LoadActivityReport(form As Object)
        ' This also calls ShowActivityReport.
        DirectCast(form, frmWeldaLioMain).ShowActivityReport()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RefreshActivityData(form As Object)
        ' Despite the name, this calls ShowActivityReport as well.
        DirectCast(form, frmWeldaLioMain).ShowActivityReport()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub RefreshActivityReport(form As Object)
        ' This also calls ShowActivityReport.
        DirectCast(form, frmWeldaLioMain).ShowActivityReport()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub UpdateActivityReport(form As Object)
        ' This also calls ShowActivityReport.
        DirectCast(form, frmWeldaLioMain).ShowActivityReport()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub CalculateActivityTotals(form As Object)
        ' This calls the form's CalculateActivityTotals.
        DirectCast(form, frmWeldaLioMain).CalculateActivityTotals()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ToggleEmployeesHoursPanelHeight(form As Object)
        ' Each Toggle wrapper calls the form method with the same name, which keeps the toggle
        ' state on the form.
        DirectCast(form, frmWeldaLioMain).ToggleEmployeesHoursPanelHeight()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ToggleTasksListPanelHeight(form As Object)
        ' This calls the task list toggle.
        DirectCast(form, frmWeldaLioMain).ToggleTasksListPanelHeight()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ToggleProjectsBillingPanelHeight(form As Object)
        ' This calls the projects billing toggle.
        DirectCast(form, frmWeldaLioMain).ToggleProjectsBillingPanelHeight()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ToggleEmployeesBillingPanelHeight(form As Object)
        ' This calls the employees billing toggle.
        DirectCast(form, frmWeldaLioMain).ToggleEmployeesBillingPanelHeight()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ToggleProjectsHoursPanelHeight(form As Object)
        ' This calls the projects hours toggle.
        DirectCast(form, frmWeldaLioMain).ToggleProjectsHoursPanelHeight()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ToggleHideActivityPanelHeight(form As Object)
        ' This calls the hide activity panel toggle.
        DirectCast(form, frmWeldaLioMain).ToggleHideActivityPanelHeight()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ToggleProjectsExpensesPanelHeight(form As Object)
        ' This calls the projects expenses toggle.
        DirectCast(form, frmWeldaLioMain).ToggleProjectsExpensesPanelHeight()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ToggleExpensesListPanelHeight(form As Object)
        ' This calls the expenses list toggle.
        DirectCast(form, frmWeldaLioMain).ToggleExpensesListPanelHeight()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ToggleEmployeesExpensesPanelHeight(form As Object)
        ' This calls the employees expenses toggle.
        DirectCast(form, frmWeldaLioMain).ToggleEmployeesExpensesPanelHeight()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ResizeProjectsExpensesPanel(form As Object)
        ' This calls ResizeProjectsExpensesPanel, which is separate from its toggle wrapper above.
        DirectCast(form, frmWeldaLioMain).ResizeProjectsExpensesPanel()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ToggleProjectsListPanelHeight(form As Object)
        ' This calls the projects list toggle.
        DirectCast(form, frmWeldaLioMain).ToggleProjectsListPanelHeight()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub WarnUnmanagedTasks(form As Object)
        ' This calls the form's WarnUnmanagedTasks.
        DirectCast(form, frmWeldaLioMain).WarnUnmanagedTasks()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub DoNothing(form As Object)
        ' This calls the form's DoNothing method.
        DirectCast(form, frmWeldaLioMain).DoNothing()
    End Sub

    ' Helpers that other classes hold under the same name; a wrapper is visible only in its own class.
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function AddComboItem(items As Object, item As Object) As Integer
        ' Add returns the new item's index. With Sorted set on the combo, that index is the item's
        ' sorted position, not the end of the list.
        Return DirectCast(items, ComboBox.ObjectCollection).Add(item)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function AddToList(list As Object, item As Object) As Integer
        ' ArrayList.Add returns the index the item landed at, which equals the count before
        ' adding: adding to a list of three returns 3.
        Return DirectCast(list, ArrayList).Add(item)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ClearComboItems(items As Object)
        ' Clearing the items also clears the selection, so SelectedIndex becomes -1.
        DirectCast(items, ComboBox.ObjectCollection).Clear()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ClearGridRows(rows As Object)
        ' Clearing the rows of a data-bound grid throws InvalidOperationException; unbind it first
        ' with SetGridDataSource(grid, Nothing).
        DirectCast(rows, DataGridViewRowCollection).Clear()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ClearList(list As Object)
        ' This removes the elements but keeps the capacity; TrimList reduces it.
        DirectCast(list, ArrayList).Clear()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub CloseForm(target As Object)
        ' Close on a form shown modeless also disposes it. A dialog shown with ShowDialog is only
        ' hidden.
        DirectCast(target, Form).Close()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function CompareDates(first As Date, second As Date) As Integer
        ' Date.Compare returns a negative number, zero or a positive number, compares ticks only
        ' and ignores the DateTimeKind.
        Return Date.Compare(first, second)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConcatStrings(first As Object, second As Object) As Object
        ' This joins two strings; a Nothing piece adds no characters.
        Return DirectCast(first, String) & DirectCast(second, String)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ConcatThreeStrings(first As Object, second As Object, third As Object) As Object
        ' This is the three-part version of ConcatStrings.
        Return DirectCast(first, String) & DirectCast(second, String) & DirectCast(third, String)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function DateToText(value As Date) As Object
        ' CStr of a Date uses the current culture's short date and leaves out the time when it is
        ' exactly midnight.
        Return CStr(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function DecimalToInt(value As Decimal) As Integer
        ' CInt rounds a Decimal half to even, so 2.5D gives 2 and 3.5D gives 4. A value beyond the
        ' Integer range throws OverflowException.
        Return CInt(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub DisposeComponent(target As Object)
        ' Component is the base of timers, table adapters and controls. DataSet and DataTable need
        ' DisposeComponent2.
        DirectCast(target, System.ComponentModel.Component).Dispose()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function DoubleToText(value As Double) As Object
        ' CStr of a Double uses the current culture, so 2.5 may come out as "2,5".
        Return CStr(value)
    End Function

    ''' <summary>
    ''' End stops the process at once. Form closing events do not run, and pending work is lost.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub EndApplication()
        End
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FillEmployeesTable(adapter As Object, table As Object) As Integer
        ' This does the same as FillEmployeesByStatus: a plain Fill that returns the row count.
        Return DirectCast(adapter, MilaTra.WeldaLioDbDataSetTableAdapters.EmployeesTableAdapter).Fill(DirectCast(table, MilaTra.WeldaLioDbDataSet.EmployeesDataTable))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FindEmployeeById(table As Object, id As Object) As Object
        ' The employee key is passed as a String, so a boxed number throws in the cast. Nothing
        ' comes back when no row has that key.
        Return DirectCast(table, MilaTra.WeldaLioDbDataSet.EmployeesDataTable).FindByEmployeeID(DirectCast(id, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function FloatToText(value As Single) As Object
        ' CStr of a Single uses the current culture.
        Return CStr(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetArrayListItem(list As Object, index As Integer) As Object
        ' An index outside 0 to count minus one throws ArgumentOutOfRangeException.
        Return DirectCast(list, ArrayList)(index)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlHeight(target As Object) As Integer
        ' Height includes borders, in pixels.
        Return DirectCast(target, Control).Height
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlLeft(target As Object) As Integer
        ' Left is in the parent's client coordinates.
        Return DirectCast(target, Control).Left
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlTop(target As Object) As Integer
        ' Top is in the parent's client coordinates.
        Return DirectCast(target, Control).Top
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlWidth(target As Object) As Integer
        ' Width includes borders, in pixels.
        Return DirectCast(target, Control).Width
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrencyTable(dataSet As Object) As Object
        ' This returns the typed Currency table, which FillCurrency fills.
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).Currency
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCurrentDateTime() As DateTime
        ' This returns the same local time as GetNowDateTime.
        Return Now
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetEmployeesTable(dataSet As Object) As Object
        ' This returns the typed Employees table that the employees Fill wrappers fill and
        ' FindEmployeeById searches.
        Return DirectCast(dataSet, MilaTra.WeldaLioDbDataSet).Employees
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabelText(label As Object) As Object
        ' This reads the text of a Label or a LinkLabel.
        Return DirectCast(label, Label).Text
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMouseButton(args As Object) As MouseButtons
        ' Button tells which mouse button raised the event, for example MouseButtons.Right for a
        ' context-menu click.
        Return DirectCast(args, MouseEventArgs).Button
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMousePosition() As Point
        ' MousePosition is in screen coordinates, not the form's, so a control's position must be
        ' converted before comparing.
        Return Control.MousePosition
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRowCells(row As Object) As Object
        ' This returns the row's live cell collection for GetRowCell and GetGridCellByName.
        Return DirectCast(row, DataGridViewRow).Cells
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTasksTypesPanel(target As Object) As Object
        ' This reads a panel field of the data form, not of the main form.
        Return DirectCast(target, frmData).PanelTasksTypes
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWaitCursor() As Object
        ' The wait cursor is a shared Cursor for SetControlCursor.
        Return Cursors.WaitCursor
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWindowState(form As Object) As FormWindowState
        ' This returns Normal, Minimized or Maximized.
        Return DirectCast(form, Form).WindowState
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IntToText(value As Integer) As Object
        ' CStr of an Integer has no group separators: 1234 gives "1234".
        Return CStr(value)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsCheckBoxChecked(target As Object) As Boolean
        ' A three-state box reads True for both Checked and Indeterminate.
        Return DirectCast(target, CheckBox).Checked
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsControlEnabled(control As Object) As Boolean
        ' Enabled reads False when any parent is disabled.
        Return DirectCast(control, Control).Enabled
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function MultiplyDecimal(first As Decimal, second As Decimal) As Decimal
        ' Decimal multiplication throws OverflowException beyond about 7.9E28.
        Return first * second
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCheckBoxChecked(target As Object, value As Boolean)
        ' This is the third Checked setter, alongside SetChecked and SetControlState, and it
        ' raises CheckedChanged in the same way.
        DirectCast(target, CheckBox).Checked = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlEnabled(target As Object, value As Boolean)
        ' Disabling a container disables the controls inside it as well.
        DirectCast(target, Control).Enabled = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlHeight(target As Object, value As Integer)
        ' Setting the size or position of a docked or anchored control can be overridden by the
        ' layout engine at the next layout pass.
        DirectCast(target, Control).Height = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlLeft(target As Object, value As Integer)
        ' Left is set in the parent's client coordinates.
        DirectCast(target, Control).Left = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlTop(target As Object, value As Integer)
        ' Top is set in the parent's client coordinates.
        DirectCast(target, Control).Top = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetControlWidth(target As Object, value As Integer)
        ' Width is set in pixels.
        DirectCast(target, Control).Width = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetDropDownVisible(target As Object, value As Boolean)
        ' The cast needs a ToolStripDropDown, such as a ContextMenuStrip. A plain menu item throws
        ' InvalidCastException.
        DirectCast(target, ToolStripDropDown).Visible = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function SubtractDecimal(first As Decimal, second As Decimal) As Decimal
        ' Decimal subtraction throws OverflowException when the result is out of range.
        Return first - second
    End Function

    ' Other names the direct-style fragments (18, 24, 31) use for the same controls.
    Friend ReadOnly Property BillingTypeActivityCheckBox() As System.Windows.Forms.CheckBox
        Get
            ' These instance properties return the controls with their real types, so instance
            ' code needs no cast. Unlike the shared accessors, they require a form reference and
            ' have no NoInlining attribute.
            Return CheckBoxBillingTypeActivity
        End Get
    End Property

    Friend ReadOnly Property BillingTypeActivityComboBox() As System.Windows.Forms.ComboBox
        Get
            ' The shared GetBillingTypeActivityComboBox returns the same control.
            Return ComboBoxBillingTypeActivity
        End Get
    End Property

    Friend ReadOnly Property ByClientActivityCheckBox() As System.Windows.Forms.CheckBox
        Get
            ' This returns chkClientNameActivity. The property name says ByClient, but the field
            ' name says ClientName.
            Return chkClientNameActivity
        End Get
    End Property

    Friend ReadOnly Property ByEmployeeActivityCheckBox() As System.Windows.Forms.CheckBox
        Get
            ' The shared GetByEmployeeActivityCheckBox returns the same control.
            Return chkByEmployeeActivity
        End Get
    End Property

    Friend ReadOnly Property ByTaskActivityCheckBox() As System.Windows.Forms.CheckBox
        Get
            ' This returns chkByTaskActivity.
            Return chkByTaskActivity
        End Get
    End Property

    Friend ReadOnly Property CBoxProjectsActivity() As System.Windows.Forms.ComboBox
        Get
            ' This is one of four names for ComboBoxProjectsActivity; ProjectActivityComboBox,
            ' GetCBoxProjects and GetProjectActivityComboBox are the others.
            Return ComboBoxProjectsActivity
        End Get
    End Property

    Friend ReadOnly Property ClientNameActivityComboBox() As System.Windows.Forms.ComboBox
        Get
            ' The shared GetClientNameActivityComboBox returns the same control.
            Return ComboBoxClientNameActivity
        End Get
    End Property

    Friend ReadOnly Property CurrencyActivityComboBox() As System.Windows.Forms.ComboBox
        Get
            ' The shared GetCurrencyActivityComboBox returns the same control.
            Return ComboBoxCurrencyActivity
        End Get
    End Property

    Friend ReadOnly Property EditMinimizedViewActivityLink() As System.Windows.Forms.LinkLabel
        Get
            ' This returns the link lnkEditMinimizedViewActivity.
            Return lnkEditMinimizedViewActivity
        End Get
    End Property

    Friend ReadOnly Property EmployeeActivityComboBox() As System.Windows.Forms.ComboBox
        Get
            ' The shared GetEmployeeActivityComboBox returns the same control.
            Return ComboBoxEmployeeActivity
        End Get
    End Property

    Friend ReadOnly Property EmployeesMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Get
            ' The shared GetEmployeesMenuItem returns the same control.
            Return EmployeesToolStripMenuItem
        End Get
    End Property

    Friend ReadOnly Property NoProjectsListGridLabel() As System.Windows.Forms.Label
        Get
            ' The shared GetNoProjectsListGridLabel returns the same control.
            Return LabelNoProjectsProjectsListGrid
        End Get
    End Property

    Friend ReadOnly Property NumberOfProjectsTextBox() As System.Windows.Forms.TextBox
        Get
            ' The shared GetNumberOfProjectsTextBox returns the same control.
            Return txtBoxNumberOfProjects
        End Get
    End Property

    Friend ReadOnly Property ProjectActivityComboBox() As System.Windows.Forms.ComboBox
        Get
            ' This is the same control as CBoxProjectsActivity above.
            Return ComboBoxProjectsActivity
        End Get
    End Property

    Friend ReadOnly Property RemarkActivityTextBox() As System.Windows.Forms.TextBox
        Get
            ' The shared GetRemarkActivityTextBox returns the same control.
            Return TextBoxRemarkActivity
        End Get
    End Property

    Friend ReadOnly Property RemarkTextActivityCheckBox() As System.Windows.Forms.CheckBox
        Get
            ' The shared GetRemarkTextActivityCheckBox returns the same control.
            Return CheckBoxRemarkTextActivity
        End Get
    End Property

    Friend ReadOnly Property ReportTypeActivityComboBox() As System.Windows.Forms.ComboBox
        Get
            ' The shared GetReportTypeActivityComboBox returns the same control.
            Return ComboBoxReportTypeActivity
        End Get
    End Property

    Friend ReadOnly Property SelectProjectActivityCheckBox() As System.Windows.Forms.CheckBox
        Get
            ' This returns chkSelectProjectActivity.
            Return chkSelectProjectActivity
        End Get
    End Property

    Friend ReadOnly Property ShowOnlyOpenProjectsTasksCheckBox() As System.Windows.Forms.CheckBox
        Get
            ' The shared GetShowOnlyOpenProjectsTasksCheckBox returns the same control.
            Return chkShowOnlyOpenProjectsTasks
        End Get
    End Property

    Friend ReadOnly Property TaskActivityComboBox() As System.Windows.Forms.ComboBox
        Get
            ' The shared GetTaskActivityComboBox returns the same control.
            Return ComboBoxTaskActivity
        End Get
    End Property

    Friend ReadOnly Property TasksFromDateTimePicker() As System.Windows.Forms.DateTimePicker
        Get
            ' The shared GetTasksFromDateTimePicker returns the same control.
            Return DateTimePickerActivityTasksFrom
        End Get
    End Property

    Friend ReadOnly Property TasksToDateTimePicker() As System.Windows.Forms.DateTimePicker
        Get
            ' The shared GetTasksToDateTimePicker returns the same control.
            Return DateTimePickerActivityTasksTo
        End Get
    End Property

    Friend ReadOnly Property ToolStripMenuItemExpensesReport() As System.Windows.Forms.ToolStripMenuItem
        Get
            ' The name says expenses report, but the field returned is
            ' ToolStripMenuItemActivityReport.
            Return ToolStripMenuItemActivityReport
        End Get
    End Property

    Friend ReadOnly Property ToolStripMenuItemManagement() As System.Windows.Forms.ToolStripButton
        Get
            ' Although the name says menu item, the returned type is ToolStripButton. It is the
            ' same field that GetReportsToolStripItem returns.
            Return ToolStripButtonManagement
        End Get
    End Property

    Friend ReadOnly Property ToolStripMenuItemProjectTasks() As System.Windows.Forms.ToolStripMenuItem
        Get
            ' This returns ToolStripMenuItemPrivateTasks, a different field from
            ' PrivateTasksToolStripMenuItem, which GetPrivateTasksMenuItem returns.
            Return ToolStripMenuItemPrivateTasks
        End Get
    End Property

    Friend ReadOnly Property ToolStripMenuItemProjectsList() As System.Windows.Forms.ToolStripMenuItem
        Get
            ' This returns ProjectsListToolStripMenuItem.
            Return ProjectsListToolStripMenuItem
        End Get
    End Property

    Friend ReadOnly Property ToolStripMenuItemSuppliers() As System.Windows.Forms.ToolStripMenuItem
        Get
            ' The name says suppliers, but the field returned is ToolStripMenuItemCurrencies. That
            ' is a different field from CurrenciesToolStripMenuItem, which GetCurrenciesMenuItem
            ' returns.
            Return ToolStripMenuItemCurrencies
        End Get
    End Property

    Friend ReadOnly Property ProjectsStatusProjectsComboBox() As System.Windows.Forms.ComboBox
        Get
            ' The shared GetProjectsStatusProjectsComboBox returns the same control.
            Return cBoxProjectsStatusProjects
        End Get
    End Property

    Friend ReadOnly Property ProjectsStatusProjectsCheckBox() As System.Windows.Forms.CheckBox
        Get
            ' The shared GetProjectsStatusProjectsCheckBox returns the same control.
            Return chkProjectsStatusProjects
        End Get
    End Property

    Friend ReadOnly Property BillingProjectsComboBox() As System.Windows.Forms.ComboBox
        Get
            ' The shared GetBillingProjectsComboBox returns the same control.
            Return cBoxBillingProjects
        End Get
    End Property

    Friend ReadOnly Property ByBillingProjectsCheckBox() As System.Windows.Forms.CheckBox
        Get
            ' The shared GetByBillingProjectsCheckBox returns the same control.
            Return chkByBillingProjects
        End Get
    End Property

    Friend ReadOnly Property ClientsNameProjectsComboBox() As System.Windows.Forms.ComboBox
        Get
            ' The shared GetClientsNameProjectsComboBox returns the same control.
            Return cBoxClientsNameProjects
        End Get
    End Property

    Friend ReadOnly Property ClientNameProjectsCheckBox() As System.Windows.Forms.CheckBox
        Get
            ' The shared GetClientNameProjectsCheckBox returns the same control.
            Return chkClientNameProjects
        End Get
    End Property

End Class
