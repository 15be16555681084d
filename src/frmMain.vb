' A Windows Forms form class that holds its designer component container and a large set of
' loosely typed fields (Object, Integer, Boolean, Date, Single, Double). Apart from _fadeOpacity
' and _components, every field is Friend, so any code in the same assembly can read and write it.
' Dispose releases the component container and then hands off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMain
    Inherits Form

#Region "Declare"

    ''' <summary>
    ''' Disposed only on the managed path in Dispose, and only when it is not Nothing.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    Friend IntValue1 As Integer
    ''' <summary>
    ''' Object-typed fields such as this one are late-bound, so a mismatched value fails at run time
    ''' rather than at compile time.
    ''' </summary>
    Friend Edition As Object
    Friend LicenseKind As Object
    Friend ObjectValue3 As Object
    Friend IntValue2 As Integer
    Friend FlagValue1 As Boolean
    Friend IntValue3 As Integer
    Friend FlagValue2 As Boolean

    Friend ObjectValue4 As Object
    ''' <summary>
    ''' Date fields hold Date.MinValue until assigned, and Integer and Boolean fields start at 0 and
    ''' False.
    ''' </summary>
    Friend DateValue1 As Date
    Friend DateValue2 As Date

    Friend ObjectValue5 As Object
    Friend FloatValue1 As Single
    Friend FlagValue3 As Boolean
    Friend FlagValue4 As Boolean
    Friend FlagValue5 As Boolean
    Friend DateValue3 As Date
    Friend FlagValue6 As Boolean
    Friend IntValue4 As Integer
    Friend IntValue5 As Integer
    Friend FlagValue7 As Boolean
    Friend FlagValue8 As Boolean
    Friend ObjectValue6 As Object
    Friend CachedCode As Object
    Friend IntValue6 As Integer
    Friend IntValue7 As Integer
    Friend ObjectValue8 As Object
    Friend IntValue8 As Integer
    Friend IntValue9 As Integer
    Friend IntValue10 As Integer
    Friend IntValue11 As Integer
    Friend IntValue12 As Integer
    Friend IntValue13 As Integer

    Friend IntValue14 As Integer
    Friend ObjectValue9 As Object
    Friend ConfigData As Object
    Friend IntValue15 As Integer
    Friend IntValue16 As Integer
    Friend IntValue17 As Integer
    Friend IntValue18 As Integer

    Friend FlagValue9 As Boolean
    Friend ObjectValue11 As Object
    Friend ObjectValue12 As Object
    Friend ObjectValue13 As Object
    Friend ObjectValue14 As Object
    Friend ObjectValue15 As Object
    Friend ObjectValue16 As Object

    Friend FlagValue10 As Boolean
    Friend FlagValue11 As Boolean
    Friend FlagValue12 As Boolean

    Friend IntValue19 As Integer
    Friend IntValue20 As Integer
    Friend IntValue21 As Integer
    Friend IntValue22 As Integer
    Friend ObjectValue17 As Object

    Friend FlagValue13 As Boolean
    Friend FlagValue14 As Boolean
    Friend FlagValue15 As Boolean
    Friend FlagValue16 As Boolean
    Friend FlagValue17 As Boolean
    Friend FlagValue18 As Boolean
    Friend FlagValue19 As Boolean
    Friend FlagValue20 As Boolean
    Friend ObjectValue18 As Object
    Friend FlagValue21 As Boolean
    Friend IntValue23 As Integer
    Friend FlagValue22 As Boolean
    Friend ActivationCode As Object
    Friend DateValue4 As Date
    Friend FlagValue23 As Boolean
    Friend IntValue24 As Integer
    Friend IntValue25 As Integer
    Friend FlagValue24 As Boolean
    Friend IntValue26 As Integer

    Friend ObjectValue20 As Object
    Friend ObjectValue21 As Object
    Friend ObjectValue22 As Object
    Friend ObjectValue23 As Object
    Friend ObjectValue24 As Object
    Friend ObjectValue25 As Object
    Friend ObjectValue26 As Object
    ''' <summary>
    ''' Private, so unlike the Friend fields it can only change inside this class.
    ''' </summary>
    Private _fadeOpacity As Double
    Friend AttemptCount As Integer

    Friend IntValue28 As Integer

#End Region

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False on the finalizer path, where managed objects may already be
        ' finalized, so the container is only touched when disposing is True.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Runs whether or not the container existed, so the base form always releases its handle
        ' and controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
