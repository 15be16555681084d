' Declares, as part of the main form, WithEvents fields for report print and email menu items, a
' separator, and a projects-table context menu with new, edit and delete items.
Imports System
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Windows.Forms.VisualStyles
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Net.Dns
Imports System.Net.Mail
Imports System.Globalization.CultureInfo
Imports dbAutoTrack.DataReports
Imports dbAutoTrack.DataReports.Viewer
Imports dbAutoTrack.Report

Partial Public Class frmWeldaLioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With WithEvents, a Handles clause naming this field is attached when the field is assigned
    ''' and detached if it is replaced, so Click is handled only once it holds an item.
    ''' </summary>
    Friend WithEvents PrintReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator

    '*************************************************************************************************

    '************************************************************************************************

    '************************************************************************************************

    Friend WithEvents ContextMenuStripProjectsTable As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' Nothing here links these three items to the context menu; they appear in it only after being
    ''' added to its Items collection.
    ''' </summary>
    Friend WithEvents ToolStripMenuItemNewProjectsTable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEditProjectsTable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemDeleteProjectsTable As System.Windows.Forms.ToolStripMenuItem

End Class
