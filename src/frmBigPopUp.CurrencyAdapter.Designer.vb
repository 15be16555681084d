Partial Class frmBigPopUp
    Inherits System.Windows.Forms.Form

    Friend WithEvents CurrencyTableAdapter As MilaTra.WeldaLioDbDataSetTableAdapters.CurrencyTableAdapter

End Class
