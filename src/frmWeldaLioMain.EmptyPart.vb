Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form


End Class
