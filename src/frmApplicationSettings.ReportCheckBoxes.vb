' Adds a file-open dialog and two check boxes to the form as WithEvents fields, so Handles clauses
' can bind their events.
Partial Public Class frmApplicationSettings
    Inherits System.Windows.Forms.Form

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkAddPrintedBy As System.Windows.Forms.CheckBox
    Friend WithEvents chkBusinessName As System.Windows.Forms.CheckBox

End Class
