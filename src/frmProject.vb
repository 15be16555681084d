Partial Public Class frmProject
    Inherits System.Windows.Forms.Form

#Region "Controls"

    ''' <summary>
    ''' Declared WithEvents so methods with Handles clauses can receive its events.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

#End Region

End Class
