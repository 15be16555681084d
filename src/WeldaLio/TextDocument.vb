' Extends PrintDocument so the lines to print travel with the print job, along with a settable
' page number and offset.
Option Strict On
Option Explicit On 


Imports System
Imports System.Drawing.Printing
Namespace WeldaLio
Public Class TextDocument
    Inherits PrintDocument

    Sub New(ByVal text() As String)
        MyBase.New()

        ' The array reference is stored as given, not copied.
        Me.Text = text
    End Sub
    Property Text() As String()
    Property PageNumber() As Integer
    Property Offset() As Integer
End Class
End Namespace
