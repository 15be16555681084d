Option Strict Off
Option Explicit On

Imports System.Globalization
Imports System.IO
Imports System.Reflection

Namespace WeldaLio
    ''' <summary>
    ''' The program's files: the settings file that holds frmMain's settings fields, the licence file
    ''' (activation code and the machine-bound number), the column-settings list, the keys export
    ''' and summary, and the error log. All are plain text files in the application folder.
    ''' </summary>
    Public Class IOfunctions

        Private Const SettingsFileName As String = "Settings.txt"
        Private Const LicenseFileName As String = "License.txt"
        Private Const ColumnsFileName As String = "Columns.txt"
        Private Const KeysExportFileName As String = "ActivationKeys.txt"
        Private Const SummaryFileName As String = "Summary.txt"
        Private Const ErrorLogFileName As String = "ErrorLog.txt"

        ' The licence fields go to the licence file, not to the settings file.
        Private Shared ReadOnly LicenseFields As String() = {"ActivationCode", "ObjectValue9", "LicenseKind"}

        Private Shared Function FolderFile(ByVal fileName As String) As String
            Return Path.Combine(My.Application.Info.DirectoryPath, fileName)
        End Function

        ' frmMain's Friend fields that hold a setting: numbers, flags, dates and texts.
        Private Shared Function SettingFields() As List(Of FieldInfo)
            Dim fields As New List(Of FieldInfo)
            For Each field As FieldInfo In GetType(Global.MilaTra.frmMain).GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                If field.IsAssembly AndAlso Array.IndexOf(LicenseFields, field.Name) < 0 AndAlso _
                   (field.FieldType.IsPrimitive OrElse field.FieldType Is GetType(Date) OrElse field.FieldType Is GetType(Object) OrElse field.FieldType Is GetType(String)) Then
                    fields.Add(field)
                End If
            Next
            Return fields
        End Function

        ''' <summary>Writes frmMain's settings fields (Name=Value) and the licence file.</summary>
        Friend Sub SaveSettingsFile()
            Dim main As Global.MilaTra.frmMain = My.Forms.frmMain
            Using writer As New StreamWriter(FolderFile(SettingsFileName), False)
                For Each field As FieldInfo In SettingFields()
                    Dim value As Object = field.GetValue(main)
                    If TypeOf value Is Date Then
                        writer.WriteLine(field.Name & "=" & CDate(value).ToString("o", CultureInfo.InvariantCulture))
                    ElseIf TypeOf value Is String OrElse (value IsNot Nothing AndAlso value.GetType().IsPrimitive) Then
                        writer.WriteLine(field.Name & "=" & Uri.EscapeDataString(Convert.ToString(value, CultureInfo.InvariantCulture)))
                    End If
                Next
            End Using
            If CStr(main.ActivationCode) <> "" Then
                File.WriteAllLines(FolderFile(LicenseFileName), New String() {CStr(main.ActivationCode), CStr(main.ObjectValue9)})
            End If
        End Sub

        ''' <summary>Reads the settings file back into frmMain's fields; without a file, the defaults.</summary>
        Friend Sub ReadSettingsFile()
            Dim main As Global.MilaTra.frmMain = My.Forms.frmMain
            If Not File.Exists(FolderFile(SettingsFileName)) Then
                ResetFormDefaults()
                Exit Sub
            End If
            Dim fields As List(Of FieldInfo) = SettingFields()
            For Each line As String In File.ReadAllLines(FolderFile(SettingsFileName))
                Dim separator As Integer = line.IndexOf("="c)
                If separator > 0 Then
                    Dim name As String = line.Substring(0, separator)
                    Dim field As FieldInfo = fields.Find(Function(f) f.Name = name)
                    If field IsNot Nothing Then
                        Dim text As String = Uri.UnescapeDataString(line.Substring(separator + 1))
                        If field.FieldType Is GetType(Date) Then
                            field.SetValue(main, Date.Parse(text, CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind))
                        ElseIf field.FieldType Is GetType(Object) OrElse field.FieldType Is GetType(String) Then
                            field.SetValue(main, text)
                        Else
                            field.SetValue(main, Convert.ChangeType(text, field.FieldType, CultureInfo.InvariantCulture))
                        End If
                    End If
                End If
            Next
        End Sub

        ''' <summary>The settings a new user starts with.</summary>
        Friend Sub ResetFormDefaults()
            Dim main As Global.MilaTra.frmMain = My.Forms.frmMain
            main.IntValue4 = 30         ' verify pop-up every 30 minutes
            main.IntValue5 = 3          ' prompts before the verify dialog
            main.IntValue13 = 60        ' ask if to stop after 60 idle minutes
            main.IntValue14 = 1         ' ask if to save a task shorter than 1 minute
            main.IntValue15 = 300       ' autosave every 5 minutes
            main.IntValue23 = 30        ' remind to report after 30 minutes
            main.WeekStartDay = 1
            main.IntValue10 = 20        ' the main window's left, top, width and height
            main.IntValue11 = 20
            main.IntValue8 = 1000
            main.IntValue9 = 700
            main.FadeEnabled = True
            main.CachedCode = My.Application.Info.DirectoryPath & Path.DirectorySeparatorChar   ' the database folder; the database-file token is joined to it
            main.ConfigData = main.CachedCode & NativeLoader.DecodeText("XABCAGEAYwBrAHUAcABfAEQAYgA=")   ' the backups folder, in the database folder under the name the settings form gives it
            main.SmtpHost = "127.0.0.1"
            main.SmtpPort = 8025
        End Sub

        ''' <summary>The licence file's lines: the activation code, then the machine-bound number.</summary>
        Friend Function ReadActivationCodes() As Array
            If Not File.Exists(FolderFile(LicenseFileName)) Then
                Return New String() {}
            End If
            Return File.ReadAllLines(FolderFile(LicenseFileName))
        End Function

        ''' <summary>
        ''' The licence control: a stored code belongs to this computer only when the machine-bound
        ''' number's characters 4 and 9 are the computer name's first two (as frmActivateWeldaLio
        ''' checks); otherwise the code is dropped.
        ''' </summary>
        Friend Sub ControlLicense()
            Dim main As Global.MilaTra.frmMain = My.Forms.frmMain
            Dim apNumber As String = CStr(main.ObjectValue9)
            Dim compName As String = My.Computer.Name
            If apNumber Is Nothing OrElse apNumber.Length < 10 OrElse compName.Chars(0) <> apNumber.Chars(4) OrElse _
               (compName.Length > 1 AndAlso compName.Chars(1) <> apNumber.Chars(9)) Then
                main.ActivationCode = ""
            End If
        End Sub

        ''' <summary>Opens the error log in the given folder (the backups folder) with a start line.</summary>
        Friend Sub StartErrorLog(ByVal folder As String)
            EnsureFolderStructure(folder)
            File.AppendAllText(Path.Combine(folder, ErrorLogFileName), Now.ToString("yyyy-MM-dd HH:mm:ss") & " start" & Environment.NewLine)
        End Sub

        ''' <summary>Creates the folder (and its parents) when it is missing.</summary>
        Friend Sub EnsureFolderStructure(ByVal folder As String)
            If folder <> "" AndAlso Not Directory.Exists(folder) Then
                Directory.CreateDirectory(folder)
            End If
        End Sub

        ''' <summary>The column check states (as "0"/"1"/"2" texts, headers between the groups).</summary>
        Friend Function LoadColumnSettings() As ArrayList
            Dim list As New ArrayList
            If File.Exists(FolderFile(ColumnsFileName)) Then
                list.AddRange(File.ReadAllLines(FolderFile(ColumnsFileName)))
            Else
                For i As Integer = 0 To 55
                    list.Add("1")
                Next
            End If
            Return list
        End Function

        Friend Sub WriteListToFile(ByVal list As ArrayList)
            File.WriteAllLines(FolderFile(ColumnsFileName), list.Cast(Of Object).Select(Function(o) CStr(o)).ToArray())
        End Sub

        ''' <summary>Backs up the activation keys into the backups folder.</summary>
        Friend Sub WriteSettingsExport()
            Dim main As Global.MilaTra.frmMain = My.Forms.frmMain
            EnsureFolderStructure(CStr(main.ConfigData))
            File.WriteAllLines(Path.Combine(CStr(main.ConfigData), KeysExportFileName), New String() {CStr(main.ActivationCode), CStr(main.ObjectValue9)})
        End Sub

        ''' <summary>A summary of the licence state in the application folder.</summary>
        Friend Sub WriteSettingsSummary()
            Dim main As Global.MilaTra.frmMain = My.Forms.frmMain
            File.WriteAllLines(FolderFile(SummaryFileName), New String() {CStr(main.LicenseKind), CStr(main.ActivationCode), CStr(main.ObjectValue9), My.Computer.Name, Now.ToString("yyyy-MM-dd HH:mm:ss")})
        End Sub

        Private Shared Function DataSource(ByVal path As String) As String
            Dim builder As New Mono.Data.Sqlite.SqliteConnectionStringBuilder()
            builder.DataSource = path
            Return builder.ConnectionString
        End Function

        ''' <summary>Compacts the database file at path (SQLite VACUUM).</summary>
        Friend Sub RepairDatabase(ByVal path As String)
            Using connection As New Mono.Data.Sqlite.SqliteConnection(DataSource(path)), command As New Mono.Data.Sqlite.SqliteCommand("VACUUM", connection)
                connection.Open()
                command.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>Replaces the database file at path with a new, empty one (the schema is applied on open).</summary>
        Friend Sub RecreateDatabase(ByVal path As String)
            If File.Exists(path) Then
                File.Delete(path)
            End If
            Using connection As Mono.Data.Sqlite.SqliteConnection = Global.MilaTra.WeldaLioDbDataSetTableAdapters.WeldaLioDb.CreateConnection()
                connection.ConnectionString = DataSource(path)
                connection.Open()
            End Using
        End Sub

    End Class
End Namespace
