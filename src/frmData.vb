' Releases the form's component container only on an explicit dispose, then lets the base form
' finish disposal.
Partial Public Class frmData
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Private _components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The container may never have been created, so it is released only when present.
            If Not _components Is Nothing Then
                _components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
