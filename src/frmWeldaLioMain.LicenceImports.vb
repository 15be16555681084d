Imports QlmLicenseLib
Imports dbAutoTrack.DataReports
Imports dbAutoTrack.DataReports.OleDb
Imports dbAutoTrack.DataReports.Viewer
Imports System.Security.Cryptography
Partial Public Class frmWeldaLioMain


    Inherits System.Windows.Forms.Form


End Class
