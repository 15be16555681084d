Option Strict Off
Option Explicit On
Imports MilaTra.WeldaLioDbDataSetTableAdapters

''' <summary>
''' The expense editor that frmWeldaLioMain.EditExpense opens on the selected expense: it sets
''' _employeeKey (the expense ID), then Visible and TopMost. Like frmTask for a task, it shows that
''' ProjectsExpenses row with the pop-up's expense fields and saves the edited values back to it.
''' </summary>
Public Class frmExpense
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Key of the ProjectsExpenses row to edit; ShowExpenseKey shows it in lblExpenseID and passes
    ''' it to Rows.Find, so it has to be set before the form becomes visible.
    ''' </summary>
    Friend _employeeKey As String
    Friend WithEvents lblExpenseID As System.Windows.Forms.Label
    Friend WithEvents ExpensesDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ProjectComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ExpenseTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents UnitsExpenseTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PriceExpenseTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CurrencyComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SupplierExpenseTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RemarkExpenseTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveExpense As System.Windows.Forms.Button
    ''' <summary>
    ''' The combo boxes are bound to this data set's Projects, ExpensesTypes and Currency tables in
    ''' InitializeComponent, so filling those tables later fills the lists.
    ''' </summary>
    Private ReadOnly WeldaLioDbDataSet As New WeldaLioDbDataSet()
    Private ReadOnly ProjectsExpensesTableAdapter As New ProjectsExpensesTableAdapter()
    ''' <summary>
    ''' The row loaded by the last show; it stays Nothing when no row has the key, and SaveExpense
    ''' then does nothing.
    ''' </summary>
    Private ExpenseRow As DataRow

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblExpenseID = New System.Windows.Forms.Label()
        Me.ExpensesDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.ProjectComboBox = New System.Windows.Forms.ComboBox()
        Me.ExpenseTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.UnitsExpenseTextBox = New System.Windows.Forms.TextBox()
        Me.PriceExpenseTextBox = New System.Windows.Forms.TextBox()
        Me.CurrencyComboBox = New System.Windows.Forms.ComboBox()
        Me.SupplierExpenseTextBox = New System.Windows.Forms.TextBox()
        Me.RemarkExpenseTextBox = New System.Windows.Forms.TextBox()
        Me.btnSaveExpense = New System.Windows.Forms.Button()
        Dim layout As New System.Windows.Forms.TableLayoutPanel()
        Me.SuspendLayout()
        Me.lblExpenseID.Name = "lblExpenseID"
        Me.ExpensesDateTimePicker.Name = "ExpensesDateTimePicker"
        Me.ProjectComboBox.Name = "ProjectComboBox"
        Me.ExpenseTypeComboBox.Name = "ExpenseTypeComboBox"
        Me.UnitsExpenseTextBox.Name = "UnitsExpenseTextBox"
        Me.PriceExpenseTextBox.Name = "PriceExpenseTextBox"
        Me.CurrencyComboBox.Name = "CurrencyComboBox"
        Me.SupplierExpenseTextBox.Name = "SupplierExpenseTextBox"
        Me.RemarkExpenseTextBox.Name = "RemarkExpenseTextBox"
        Me.btnSaveExpense.Name = "btnSaveExpense"
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.ColumnCount = 2
        layout.AutoScroll = True
        ' One row a field: its name as the caption, then the field.
        For Each field As System.Windows.Forms.Control In New System.Windows.Forms.Control() {Me.lblExpenseID, Me.ExpensesDateTimePicker, Me.ProjectComboBox, Me.ExpenseTypeComboBox, Me.UnitsExpenseTextBox, Me.PriceExpenseTextBox, Me.CurrencyComboBox, Me.SupplierExpenseTextBox, Me.RemarkExpenseTextBox, Me.btnSaveExpense}
            field.Width = 220
            layout.Controls.Add(New System.Windows.Forms.Label() With {.Text = field.Name, .AutoSize = True})
            layout.Controls.Add(field)
        Next
        Me.btnSaveExpense.Text = Me.btnSaveExpense.Name
        ' The lists show names and hold the IDs the expense row keeps.
        Me.ProjectComboBox.DataSource = WeldaLioDbDataSet.Projects
        Me.ProjectComboBox.DisplayMember = WeldaLioDbDataSet.Projects.ProjectNameColumn.ColumnName
        Me.ProjectComboBox.ValueMember = WeldaLioDbDataSet.Projects.ProjectIDColumn.ColumnName
        Me.ExpenseTypeComboBox.DataSource = WeldaLioDbDataSet.ExpensesTypes
        Me.ExpenseTypeComboBox.DisplayMember = WeldaLioDbDataSet.ExpensesTypes.Columns(1).ColumnName
        Me.ExpenseTypeComboBox.ValueMember = WeldaLioDbDataSet.ExpensesTypes.Columns(0).ColumnName
        Me.CurrencyComboBox.DataSource = WeldaLioDbDataSet.Currency
        Me.CurrencyComboBox.DisplayMember = WeldaLioDbDataSet.Currency.CurrencyColumn.ColumnName
        Me.ClientSize = New System.Drawing.Size(420, 340)
        Me.Controls.Add(layout)
        Me.Name = "frmExpense"
        Me.Text = Me.Name
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()
        AddHandler Me.VisibleChanged, AddressOf ShowExpenseKey
        AddHandler Me.btnSaveExpense.Click, AddressOf SaveExpense
    End Sub

    ' Loads the chosen expense and the lists it is picked from.
    Private Sub ShowExpenseKey(ByVal sender As Object, ByVal e As System.EventArgs)
        ' VisibleChanged also fires when the form hides; only a show reloads.
        If Not Me.Visible Then Exit Sub
        lblExpenseID.Text = _employeeKey
        Dim expenses As WeldaLioDbDataSet.ProjectsExpensesDataTable = WeldaLioDbDataSet.ProjectsExpenses
        ProjectsExpensesTableAdapter.Fill(expenses)
        Call New ProjectsTableAdapter().Fill(WeldaLioDbDataSet.Projects)
        Call New ExpensesTypesTableAdapter().Fill(WeldaLioDbDataSet.ExpensesTypes)
        Call New CurrencyTableAdapter().Fill(WeldaLioDbDataSet.Currency)
        ' Find searches the table's primary key; with no match the fields keep what they showed
        ' before.
        ExpenseRow = expenses.Rows.Find(_employeeKey)
        If ExpenseRow Is Nothing Then Exit Sub
        Dim units As Single = CSng(ExpenseRow(expenses.QuantityColumn))
        ExpensesDateTimePicker.Value = CDate(ExpenseRow(expenses.DateColumn))
        ProjectComboBox.SelectedValue = ExpenseRow(expenses.ProjectIDColumn)
        ExpenseTypeComboBox.SelectedValue = ExpenseRow(expenses.ExpenseTypeIDColumn)
        UnitsExpenseTextBox.Text = CStr(units)
        ' The row keeps only the total, so the unit price is total / units, e.g. 150 / 3 = 50;
        ' zero units would divide by zero, so 0 is shown instead.
        PriceExpenseTextBox.Text = CStr(If(units = 0, 0, CSng(ExpenseRow(expenses.TotalPriceColumn)) / units))
        ' Currency has no ValueMember, so it is picked by its text.
        CurrencyComboBox.Text = ExpenseRow(expenses.CurrencyColumn).ToString()
        SupplierExpenseTextBox.Text = ExpenseRow(expenses.SupplierColumn).ToString()
        RemarkExpenseTextBox.Text = ExpenseRow(expenses.RemarksColumn).ToString()
    End Sub

    ' Writes the edited values into the expense's row (total = units x price, as the pop-up
    ' computes it), saves it and reloads the main window's expenses view.
    Private Sub SaveExpense(ByVal sender As Object, ByVal e As System.EventArgs)
        If ExpenseRow Is Nothing Then Exit Sub
        Dim expenses As WeldaLioDbDataSet.ProjectsExpensesDataTable = WeldaLioDbDataSet.ProjectsExpenses
        ' CSng throws on text that isn't a number; the message box shows why and the save stops
        ' before Update is reached.
        Try
            ExpenseRow(expenses.QuantityColumn) = CSng(UnitsExpenseTextBox.Text)
            ' The total is rebuilt the way ShowExpenseKey splits it: 3 units at 50 give 150.
            ExpenseRow(expenses.TotalPriceColumn) = CSng(UnitsExpenseTextBox.Text) * CSng(PriceExpenseTextBox.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        ' .Date drops the time of day.
        ExpenseRow(expenses.DateColumn) = ExpensesDateTimePicker.Value.Date
        ' SelectedIndex is -1 when nothing is picked; the row then keeps its stored project, and
        ' likewise its type and description below.
        If ProjectComboBox.SelectedIndex >= 0 Then ExpenseRow(expenses.ProjectIDColumn) = ProjectComboBox.SelectedValue
        If ExpenseTypeComboBox.SelectedIndex >= 0 Then
            ExpenseRow(expenses.ExpenseTypeIDColumn) = ExpenseTypeComboBox.SelectedValue
            ExpenseRow(expenses.DescriptionColumn) = ExpenseTypeComboBox.Text
        End If
        ExpenseRow(expenses.CurrencyColumn) = CurrencyComboBox.Text
        ExpenseRow(expenses.SupplierColumn) = SupplierExpenseTextBox.Text
        ExpenseRow(expenses.RemarksColumn) = RemarkExpenseTextBox.Text
        ' Update writes the table's changed rows to the database; the main window reloads its
        ' expenses report only while it is visible.
        ProjectsExpensesTableAdapter.Update(expenses)
        If My.Forms.frmWeldaLioMain.Visible Then
            My.Forms.frmWeldaLioMain.ReloadExpensesReport()
        End If
        Me.Close()
    End Sub

End Class
