Partial Class frmProject
    Inherits System.Windows.Forms.Form

    Friend WithEvents PanelFixedPrice As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents WeldaLioDbDataSet1 As MilaTra.WeldaLioDbDataSet
    Friend WithEvents AssignEmployeesToProjectsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents lblPerHourCurrency As System.Windows.Forms.Label
    Friend WithEvents textBoxRetainerPrice As System.Windows.Forms.TextBox
    Friend WithEvents lblRetainerCurrency As System.Windows.Forms.Label
    Friend WithEvents ComboBoxInterval As System.Windows.Forms.ComboBox
    Friend WithEvents lblInterval As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerStatusDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtBoxFixedPrice As System.Windows.Forms.TextBox
    Friend WithEvents lblFixedPriceCurrency As System.Windows.Forms.Label
    Friend WithEvents lblFixedPrice As System.Windows.Forms.Label
    Friend WithEvents TextBoxTotalExpenses As System.Windows.Forms.TextBox
    Friend WithEvents lblExpenses As System.Windows.Forms.Label
    Friend WithEvents DatePickerStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCreationDate As System.Windows.Forms.Label
    Friend WithEvents cBoxProjectsSelection As System.Windows.Forms.ComboBox
    Friend WithEvents LinkLabelCurrencyList As System.Windows.Forms.LinkLabel
    Friend WithEvents RichTextBoxRemarks As System.Windows.Forms.RichTextBox
    Friend WithEvents lblRemarks As System.Windows.Forms.Label
    Friend WithEvents ProjectsTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.ProjectsTableAdapter
    Friend WithEvents CurrencyTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.CurrencyTableAdapter
    Friend WithEvents ClientsTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.ClientsTableAdapter
    Friend WithEvents AssignEmployeesToProjectsTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.AssignEmployeesToProjectsTableAdapter
    Friend WithEvents TasksListTableAdapter1 As MilaTra.WeldaLioDbDataSetTableAdapters.TasksListTableAdapter
    Friend WithEvents lblExpensesCurrency As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripMenuItemRealTime As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemActivityReport As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemNewProject As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPrivateTasks As ToolStripMenuItem
End Class
