Imports Microsoft.Win32
Imports System.Drawing.Text
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Security.Cryptography
Imports System.Xml.Serialization

Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

#End Region

End Class
