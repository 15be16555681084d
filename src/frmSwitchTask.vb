' Designer-generated partial form class whose Dispose frees the designer's component container
' before the base form, and which declares the form's timing, selection and status fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSwitchTask
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call, not from finalization, and
        ' only if one was created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Base disposal runs whether or not disposing is true, and after the container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

#Region "Variables"
  '========== Variables ==========
  Private _hourlyRate As Double
  Private _selectedProject As Object
  Private _currentTask As Object
  Private _processIdValue As Object
  Private _selectedClient As Object
  Private _startTime As Date
  ''' <summary>
  ''' Friend rather than Private, so other code in the same assembly can read or set it.
  ''' </summary>
  Friend CurrentTaskId As Object
  Private _lastUpdateTime As Date
  Private _currentStatus As Object
  Private _taskRowKey As Object
  Private _pricingMode As Object
  Private _elapsedHours As Integer
  Private _elapsedMinutes As Integer
  Private _minuteCounter As Integer
  Private _attemptCount As Integer
  Private _opacityStep As Integer
  Private _closingCountdown As Integer
  Private _lastSaveTime As Date
  Friend TaskRow As Object
  Private _elapsedTime As Single
  Friend _notifyInterval As Integer
  Private _currentSelection As Object
  Private _isRunning As Boolean
  Private _lastRemark As Object
  Private _selectedTaskKey As Object
#End Region

End Class
