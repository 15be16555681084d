Imports System
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Drawing
Imports System.Security.Permissions
Imports System.Security
Imports dbAutoTrack.DataReports

Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


    ''' <summary>
    ''' WithEvents lets any method with a Handles clause naming this field receive its events, and
    ''' assigning a different control to the field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelActivity As System.Windows.Forms.Panel
    ''' <summary>
    ''' The picker's Value is a DateTime that always carries a time of day, so comparisons against
    ''' whole dates must account for that time part.
    ''' </summary>
    Friend WithEvents DateTimePickerActivityTasksFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblActivityTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' Friend access lets other code in this assembly reach these grid columns directly. The
    ''' numbered names do not say which data each column shows, so check a column's setup before
    ''' relying on it.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Date and times sit in separate text box columns, so each shows whatever text its cell
    ''' formatting produces rather than a single combined value.
    ''' </summary>
    Friend WithEvents StartdateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StarttimeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EndtimeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RemarksDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A text box column only formats currency if its cell style sets a format string; otherwise
    ''' the raw value is shown.
    ''' </summary>
    Friend WithEvents CurrencyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Declaration order here does not set the grid's column order, which comes from the Columns
    ''' collection and each column's DisplayIndex.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreationdateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region

End Class
