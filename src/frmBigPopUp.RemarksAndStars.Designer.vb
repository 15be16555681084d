Partial Class frmBigPopUp
    Inherits System.Windows.Forms.Form

    Friend WithEvents LinkLabelAddNoteAway As System.Windows.Forms.LinkLabel
    Friend WithEvents ExpensesTypesTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.ExpensesTypesTableAdapter
    Friend WithEvents RichTextBoxRemarkExpenses As System.Windows.Forms.RichTextBox
    Friend WithEvents LinkLabelAddNoteExpenses As System.Windows.Forms.LinkLabel
    Friend WithEvents RichTextBoxUserRemarkExpenses As System.Windows.Forms.RichTextBox
    Friend WithEvents chkShowPriceAway As System.Windows.Forms.CheckBox
    Friend WithEvents lblCurrencyAway As System.Windows.Forms.Label
    Friend WithEvents lblSupplierExpenses As System.Windows.Forms.Label
    Friend WithEvents txtBoxSupplierExpense As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabelAbout As System.Windows.Forms.LinkLabel
    Friend WithEvents TimerOpacityBigPopup As System.Windows.Forms.Timer
    Friend WithEvents TimerTaskAndNotifyIcon As System.Windows.Forms.Timer
    Friend WithEvents PictureBoxRotateStar As System.Windows.Forms.PictureBox
    Friend WithEvents ImageListStars As System.Windows.Forms.ImageList
    Friend WithEvents lblHours As System.Windows.Forms.Label
    Friend WithEvents lblColonTimer As System.Windows.Forms.Label
    Friend WithEvents lblMinReducedProject As System.Windows.Forms.Label
    Friend WithEvents txtBoxReducedMinutes As System.Windows.Forms.TextBox
    Friend WithEvents lblReducedMinutesAway As System.Windows.Forms.Label
    Friend WithEvents lblTaskNote As System.Windows.Forms.Label
    Friend WithEvents txtBoxPriceAway As System.Windows.Forms.TextBox
    Friend WithEvents lblRemarkRunning As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblNoteExpenses As System.Windows.Forms.Label
End Class
