' Declares, for one part of the main form, the controls and components used by the management
' view: a projects grid, report and period selectors, a from/to date range, a file watcher, two
' timers and an updating indicator, each Friend WithEvents so Handles clauses anywhere in the
' class can bind to their events.
Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewProjects As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Unless its SynchronizingObject is set, this watcher raises events on a thread-pool thread,
    ''' so its handlers must not touch controls directly.
    ''' </summary>
    Friend WithEvents FileSystemWatcherMdbReports As System.IO.FileSystemWatcher
    Friend WithEvents picBoxUpdatingReport As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Windows Forms timers tick on the UI thread, so their handlers can update controls directly.
    ''' </summary>
    Friend WithEvents TimerHideUpdateIcon As System.Windows.Forms.Timer
    Friend WithEvents lblUpdatingData As System.Windows.Forms.Label
    Friend WithEvents PanelUpdatingReport As System.Windows.Forms.Panel
    Friend WithEvents TimerSystemWatcher As System.Windows.Forms.Timer
    Friend WithEvents ToolStripMenuItemAutoRemarks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelManagement As System.Windows.Forms.Panel
    Friend WithEvents LabelReportTypeHeadline As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxSubReports As System.Windows.Forms.ComboBox
    Friend WithEvents cBoxPeriodManagement As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents DateTimePickerManagementFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerManagementTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnPlusDayToManagement As System.Windows.Forms.Button
End Class
