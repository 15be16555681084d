Option Strict Off
Option Explicit On

Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

#Region "Class Level Variables"

#End Region

End Class
