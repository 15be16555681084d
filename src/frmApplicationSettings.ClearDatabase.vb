Partial Public Class frmApplicationSettings
    Inherits System.Windows.Forms.Form

    ' ClearDatabaseConfirm copies the empty-database template over the database file. The template is a new file
    ' with the shipped schema: a connection from the data layer's helper, pointed at the template, applies it on Open.
    Private Sub CreateEmptyDatabaseTemplate(ByVal sender As Object, ByVal e As EventArgs)
        Dim templatePath As String = frmMain.CachedCode & StringDecoder.DecodeText("XABFAG0AcAB0AHkARABiADIALgBtAGQAYgA=")
        If System.IO.File.Exists(templatePath) Then
            Return
        End If
        Dim builder As New Mono.Data.Sqlite.SqliteConnectionStringBuilder()
        builder.DataSource = templatePath
        Using connection As Mono.Data.Sqlite.SqliteConnection = WeldaLioDbDataSetTableAdapters.WeldaLioDb.CreateConnection()
            connection.ConnectionString = builder.ConnectionString
            connection.Open()
        End Using
    End Sub

End Class
