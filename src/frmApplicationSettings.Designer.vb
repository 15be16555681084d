Partial Class frmApplicationSettings
    Inherits System.Windows.Forms.Form

    Friend WithEvents LabelClientColumnsExpenses As System.Windows.Forms.Label
    Friend WithEvents TabProjectsList As System.Windows.Forms.TabPage
    Friend WithEvents CheckedListBoxProjects As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblProjectNormalReport As System.Windows.Forms.Label
    Friend WithEvents CheckedListBoxProjectsMinimized As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblProjectMinimizedReport As System.Windows.Forms.Label
    Friend WithEvents TabPrinting As System.Windows.Forms.TabPage
    Friend WithEvents txtBoxBusinessName As System.Windows.Forms.TextBox
    Friend WithEvents chkShowPrintingDate As System.Windows.Forms.CheckBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents txtBoxLogoFilePath As System.Windows.Forms.TextBox
    Friend WithEvents chkMinimizedDefaultActivity As System.Windows.Forms.CheckBox
    Friend WithEvents chkMinimizedDefaultExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents btnClearDatabase As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtBoxAddress As System.Windows.Forms.TextBox
    Friend WithEvents CurrencyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CurrencyTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.CurrencyTableAdapter
    Friend WithEvents chkShowOnlyOpenProjectsTasks As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxUserActivity As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxDbBackupPath As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxDbPath As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxOtherSettingsExpenses As System.Windows.Forms.GroupBox

End Class
