Imports System.Data.OleDb
Imports System.Resources

Partial Public Class frmApplicationSettings
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region
End Class
