Imports System.Reflection
Imports System.Windows.Forms
Imports MilaTra
Imports MilaTra.WeldaLioDbDataSetTableAdapters

' The settings form as the program joins it: a value saved and read back from the settings file, the database
' folder check, and the clear-database job.
Public Class SettingsTests

    Private Const AnyMember As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic
    ''' <summary>
    ''' Lets Friendly reach Friend and private members of the program, both instance and shared,
    ''' since the tests live in another assembly.
    ''' </summary>
    Private Shared ReadOnly DataDirectoryKey As String = StringDecoder.DecodeText("RABhAHQAYQBEAGkAcgBlAGMAdABvAHIAeQA=")

    ' A Friend field, property or method of the program (the tests are another assembly).
    Private Shared Function Friendly(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        ' A Type target means a shared member, so no instance is passed; any other target is used
        ' as the instance and its runtime type is searched.
        Dim type As Type = If(TypeOf target Is Type, DirectCast(target, Type), target.GetType())
        Dim instance As Object = If(TypeOf target Is Type, Nothing, target)
        ' The lookup order is field, then property, then method. A field of the given name wins
        ' over a property or method of the same name, and args are only used when a method is
        ' called.
        Dim field As FieldInfo = type.GetField(name, AnyMember)
        If field IsNot Nothing Then Return field.GetValue(instance)
        Dim prop As PropertyInfo = type.GetProperty(name, AnyMember)
        If prop IsNot Nothing Then Return prop.GetValue(instance)
        ' If the name is none of the three, GetMethod returns Nothing and the Invoke call throws.
        Return type.GetMethod(name, AnyMember).Invoke(instance, args)
    End Function

    Private Shared Function MainForm() As Form
        ' The result of the shared GetFormsCollection is passed as the single argument of
        ' GetMainForm. The lookup runs again on every call.
        Return Friendly(GetType(frmApplicationSettings), "GetMainForm", Friendly(GetType(frmApplicationSettings), "GetFormsCollection"))
    End Function

    ' A new folder holding a database, made the main form's database (and backups) folder as frmMain makes it.
    Private Shared Function DatabaseFolder() As String
        ' The "N" format gives the Guid as 32 hex digits with no dashes. The trailing separator
        ' lets later code append a subfolder name directly, as in folder & "empty".
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "settingstests-" & Guid.NewGuid().ToString("N")) & IO.Path.DirectorySeparatorChar
        IO.Directory.CreateDirectory(folder)
        ' This must be set before the table adapter runs below, so the Currency row is written to
        ' the new folder.
        AppDomain.CurrentDomain.SetData(DataDirectoryKey, folder)
        ' CachedCode and ConfigData get the identical path, trailing separator included, which the
        ' folder test later compares against exactly.
        MainForm().GetType().GetField("CachedCode", AnyMember).SetValue(MainForm(), folder)
        MainForm().GetType().GetField("ConfigData", AnyMember).SetValue(MainForm(), folder)
        Dim ds As New WeldaLioDbDataSet()
        ' The database gets one Currency row, saved through the adapter.
        ds.Currency.Rows.Add("EUR", "E")
        Call New CurrencyTableAdapter().Update(ds.Currency)
        Return folder
    End Function

    ' Runs action while every message box it shows is answered Yes; returns the boxes' captions.
    Private Shared Function AnswerMessageBoxes(ByVal action As Action) As List(Of String)
        Dim captions As New List(Of String)
        ' A Windows Forms timer ticks only while messages are pumped, for example inside a message
        ' box's modal loop, so the handler runs on the UI thread while action is blocked.
        Using timer As New Timer() With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       ' OpenForms is copied into a list first, because answering
                                       ' a box closes it and changes the collection.
                                       For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If box.Modal Then
                                               captions.Add(box.Text)
                                               ' Setting DialogResult on a modal form closes it
                                               ' with that result, here Yes.
                                               box.DialogResult = DialogResult.Yes
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return captions
    End Function

    <Fact>
    Public Sub SavedValueIsReadBackAfterReload()
        ' The settings file is read first, so the form opens from the values already stored in it.
        Friendly(New WeldaLio.IOfunctions(), "ReadSettingsFile")
        DatabaseFolder()
        Dim form As New frmApplicationSettings()
        form.Show()
        Dim reminder As CheckBox = Friendly(form, "chkMonthlyReminder")
        ' Flipping the box guarantees the saved value differs from the one that was loaded.
        reminder.Checked = Not reminder.Checked
        Dim saved As Boolean = reminder.Checked
        ' Closing saves the settings; any confirmation box it raises is answered Yes.
        AnswerMessageBoxes(AddressOf form.Close)

        ' The field is set to the opposite of the saved value. The assertion can then only pass if
        ' the read below restores the saved value, not if a stale field is left in place.
        MainForm().GetType().GetField("FlagValue23", AnyMember).SetValue(MainForm(), Not saved)
        Friendly(New WeldaLio.IOfunctions(), "ReadSettingsFile")
        Dim again As New frmApplicationSettings()
        again.Show()
        Assert.Equal(saved, CType(Friendly(again, "chkMonthlyReminder"), CheckBox).Checked)
        again.Dispose()
    End Sub

    <Fact>
    Public Sub FolderWithoutDatabaseIsRefused()
        Dim folder As String = DatabaseFolder()
        Dim form As New frmApplicationSettings()
        form.Show()
        Dim path As TextBox = Friendly(form, "txtBoxDataBasePath")
        ' A backups folder shorter than the backups suffix is not the database's: moving it there is asked.
        CType(Friendly(form, "txtBoxBackupsDirectory"), TextBox).Text = "b"
        ' At least one message box must be raised, which is the relocation question.
        Assert.NotEmpty(AnswerMessageBoxes(Sub() Friendly(form, "ConfirmBackupRelocation")))
        ' FullName has no trailing separator, so it never equals the database folder.
        path.Text = IO.Directory.CreateDirectory(folder & "empty").FullName
        Dim captions As List(Of String) = AnswerMessageBoxes(AddressOf CType(Friendly(form, "btnClose"), Button).PerformClick)

        ' Only the first caption is compared; any boxes after it are ignored.
        Assert.Equal({StringDecoder.DecodeText("RABhAHQAYQBiAGEAcwBlACAATgBvAHQAIABGAG8AdQBuAGQA")}, captions.Take(1))
        ' The refused path is put back to the database folder, the main form's folder is
        ' unchanged, and the form stays open.
        Assert.Equal(folder, path.Text)
        Assert.Equal(folder, Friendly(MainForm(), "CachedCode"))
        Assert.True(form.Visible)
        form.Dispose()
    End Sub

    <Fact>
    Public Sub ClearDatabaseLeavesEmptyTables()
        ' The variable is set only in the child process, and it holds the folder to clear.
        Dim child As String = Environment.GetEnvironmentVariable("SETTINGS_TESTS_CLEAR")
        If child IsNot Nothing Then
            ' The child run: the job copies the template over the database and ends the process.
            MainForm().GetType().GetField("CachedCode", AnyMember).SetValue(MainForm(), child)
            Dim button As Object = Friendly(New frmApplicationSettings(), "btnClearDatabase")
            ' OnClick is protected, so it is reached through reflection on Control. The Return is
            ' only reached if the job does not end the process.
            AnswerMessageBoxes(Sub() GetType(Control).GetMethod("OnClick", AnyMember).Invoke(button, {EventArgs.Empty}))
            Return
        End If

        Dim folder As String = DatabaseFolder()
        ' This runs the same test runner under mono on this assembly, restricted to this one test.
        Dim start As New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}"" -method {2}.ClearDatabaseLeavesEmptyTables -noshadow", Environment.GetCommandLineArgs()(0), GetType(SettingsTests).Assembly.Location, GetType(SettingsTests).FullName))
        ' Environment variables can only be given to the child when UseShellExecute is False.
        start.UseShellExecute = False
        start.EnvironmentVariables("SETTINGS_TESTS_CLEAR") = folder
        Using run As Process = Process.Start(start)
            ' The wait is capped at 120000 ms, that is two minutes. The child's exit code is not
            ' checked.
            Assert.True(run.WaitForExit(120000))
        End Using

        ' The parent reads the folder that DatabaseFolder pointed it at above.
        Using connection As Mono.Data.Sqlite.SqliteConnection = WeldaLioDb.CreateConnection()
            connection.Open()
            Dim tables As New DataTable()
            Call New Mono.Data.Sqlite.SqliteDataAdapter("SELECT name FROM sqlite_master WHERE type = 'table'", connection).Fill(tables)
            ' This makes sure the loop below checks at least one table.
            Assert.NotEmpty(tables.Rows)
            For Each table As DataRow In tables.Rows
                ' The count comes back as a boxed Long. The expected values are written 1L and 0L
                ' because a boxed Integer 1 would not equal a boxed Long 1.
                Assert.Equal(If(CStr(table(0)) = "Employees", 1L, 0L), New Mono.Data.Sqlite.SqliteCommand("SELECT count(*) FROM " & CStr(table(0)), connection).ExecuteScalar()) ' but the administrator a new database holds
            Next
        End Using
    End Sub

End Class
