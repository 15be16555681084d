' Stand-in for the report library dbAutoTrack.DataReports, which can't be had here.
' It holds only the types and members that the program's files use, and renders nothing:
' nothing here lays out, fetches data, raises the report events, previews or prints.
Imports System.ComponentModel
Imports System.Drawing

Namespace dbAutoTrack.DataReports

    Public Enum PageOrientation
        Landscape
    End Enum

    Public Enum SizeMode
        StretchImage
    End Enum

    Public Enum NewPage
        None
    End Enum

    Public Class PageSettings
        Public Property Orientation As PageOrientation
        Public Property DefaultPaperSource As Boolean
    End Class

    Public MustInherit Class dbATControl
        Public Property Name As String
        Public Property Parent As Section
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Visible As Boolean = True
    End Class

    Public Class dbATLabel
        Inherits dbATControl
        Public Property Text As String = ""
        Public Property TextFont As Font
        Public Property ForeColor As Color
        Public Property TextAlign As ContentAlignment
    End Class

    Public Class dbATTextBox
        Inherits dbATControl
        Public Property DataField As String = ""
        Public Property OutputFormat As String = ""
        Public Property CanGrow As Boolean = True
        Public Property WordWrap As Boolean = True
        Public Property TextFont As Font
    End Class

    Public Class dbATPicture
        Inherits dbATControl
        Public Property DataField As String = ""
        Public Property SizeMode As SizeMode
        Public Property Image As Image
    End Class

    ' The line and border members that shapes and lines both have.
    Public MustInherit Class dbATLineControl
        Inherits dbATControl
        Public Property LineColor As Color
        Public Property LineWeight As Single
        Public Property BorderTopColor As Color
        Public Property BorderBottomColor As Color
        Public Property BorderLeftColor As Color
        Public Property BorderRightColor As Color
    End Class

    Public Class dbATShape
        Inherits dbATLineControl
        Public Property BackColor As Color
    End Class

    Public Class dbATLine
        Inherits dbATLineControl
        Public Property X1 As Single
        Public Property X2 As Single
        Public Property Y1 As Single
        Public Property Y2 As Single
    End Class

    Public Class dbATPageBreak
        Inherits System.ComponentModel.Component
    End Class

    ' A section's controls and a report's sections.
    Public Class dbATCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Public Sub AddRange(ByVal items As T())
            For Each item As T In items
                Add(item)
            Next
        End Sub
    End Class

    Public MustInherit Class Section
        Public Property Name As String
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public ReadOnly Property Controls As New dbATCollection(Of dbATControl)()
        Public Event Initialize(ByVal sender As Object, ByVal e As EventArgs)
    End Class

    Public Class ReportHeader
        Inherits Section
        Public Property NewPage As NewPage
    End Class

    Public Class ReportFooter
        Inherits Section
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

    Public Class GroupHeader
        Inherits Section
        Public Property Index As Integer
    End Class

    Public Class GroupFooter
        Inherits Section
    End Class

    Public Class Detail
        Inherits Section
        Public Property KeepTogether As Boolean
    End Class

    Public Class dbATDocument
        Public Property MaxPages As Integer
    End Class

End Namespace

Namespace dbAutoTrack.DataReports.Design

    Public Class dbATReport
        Inherits Component
        Implements ISupportInitialize

        Public Property DefaultPaperSize As Boolean = True
        Public Property MarginTop As Single
        Public Property MarginBottom As Single
        Public Property Orientation As Global.dbAutoTrack.DataReports.PageOrientation
        Public Property PaperKind As System.Drawing.Printing.PaperKind
        Public Property ReportWidth As Single
        Public ReadOnly Property Sections As New Global.dbAutoTrack.DataReports.dbATCollection(Of Global.dbAutoTrack.DataReports.Section)()
        Public ReadOnly Property Document As New Global.dbAutoTrack.DataReports.dbATDocument()
        Public Event ReportStart(ByVal sender As Object, ByVal e As EventArgs)

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
