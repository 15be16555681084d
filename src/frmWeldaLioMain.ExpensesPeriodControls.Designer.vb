Partial Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnPeriodExpensesMinus As System.Windows.Forms.Button
    Friend WithEvents btnPeriodExpensesPlus As System.Windows.Forms.Button
    Friend WithEvents DateTimePickerExpensesFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerExpensesTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnPlusDayToExpenses As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStripExpensesTableExpenses As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemNewExpense As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEditExpense As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemDeleteExpense As System.Windows.Forms.ToolStripMenuItem

End Class
