''' <summary>
''' Shared lists that DataReport1 fills when a report starts: the report column widths and their
''' left edges, in the grid's column order.
''' </summary>
Public Class clsWeldaLioUserInterface
    Friend Shared ReportColumnWidths As New List(Of Single)
    Friend Shared ReportColumnLefts As New List(Of Single)
End Class
