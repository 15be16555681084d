' Stand-in for the report library dbAutoTrack.DataReports, which can't be had here.
' It holds only the types and members that the program's files use, and renders nothing.
Namespace dbAutoTrack.DataReports

    Public Class dbATPageBreak
        Inherits System.ComponentModel.Component
    End Class

End Namespace
