Option Strict Off
Option Explicit On

Imports Mono.Data.Sqlite

' The TableAdapters of WeldaLioDbDataSet (the project's missing generated code), over SQLite in place of the
' original Access file. Each adapter has the generated members the code calls: Connection, ClearBeforeFill, Fill,
' Update and its own FillBy.../Delete... queries. The database columns are listed in the order of the DataSet
' table's columns; the table's own column names (tokens) stay as they are and are mapped by position.
Namespace WeldaLioDbDataSetTableAdapters

    ' The database file and its connections.
    Public NotInheritable Class WeldaLioDb

        ''' <summary>
        ''' Every member is Shared, so no instance is ever made; callers use
        ''' WeldaLioDb.CreateConnection and the other members directly.
        ''' </summary>
        Private Sub New()
        End Sub

        ' The data folder frmMain stores in AppDomain data, joined with the database-file token (as
        ' frmApplicationSettings.LoadAndClose joins them to look for the file).
        Public Shared Function DatabasePath() As String
            ' The folder is read from its AppDomain key on each call, so a folder stored later is
            ' used by the next connection. If nothing is stored under the key, the path is the
            ' file token alone.
            Return CStr(AppDomain.CurrentDomain.GetData(StringDecoder.DecodeText("RABhAHQAYQBEAGkAcgBlAGMAdABvAHIAeQA="))) & StringDecoder.s("XABUAGkAbQBlAEcAdQBhAHIAZABEAGIAMgAuAG0AZABiAA==")
        End Function

        ' A new, closed connection to the database file; opening it creates the tables the file lacks.
        Public Shared Function CreateConnection() As SqliteConnection
            ' The builder turns the path into a well-formed connection string and quotes it where
            ' needed, instead of pasting it into the text by hand.
            Dim builder As New SqliteConnectionStringBuilder()
            builder.DataSource = DatabasePath()
            Dim connection As New SqliteConnection(builder.ConnectionString)
            ' Every connection made here carries this handler, so each Open of it runs the schema
            ' check. That includes the implicit open inside SqliteDataAdapter.Fill and the
            ' explicit one in ExecuteQuery. A connection handed to an adapter's Connection setter
            ' has no handler unless it came from here.
            AddHandler connection.StateChange, AddressOf OnStateChange
            Return connection
        End Function

        ' Mono.Data.Sqlite aborts commands run on the connection inside its own Open, so the schema goes through a
        ' second connection to the same file.
        Private Shared Sub OnStateChange(ByVal sender As Object, ByVal e As StateChangeEventArgs)
            ' Only the change into Open matters; closing raises the same event with Closed and is
            ' ignored.
            If e.CurrentState = ConnectionState.Open Then
                ' Only the connection string is passed on. EnsureSchema therefore builds a plain
                ' SqliteConnection without this handler, and its own Open cannot re-enter this
                ' method.
                EnsureSchema(DirectCast(sender, SqliteConnection).ConnectionString)
            End If
        End Sub

        ' Runs the schema file (WeldaLioDb.sql, embedded) when the database lacks any of its tables.
        Private Shared Sub EnsureSchema(ByVal connectionString As String)
            Dim schema As String
            ' The script is read from the assembly on every check, before the count query runs. If
            ' no resource has exactly this name, the stream is Nothing and the StreamReader
            ' constructor throws; the exception leaves the Open that raised the event.
            Using reader As New IO.StreamReader(GetType(WeldaLioDb).Assembly.GetManifestResourceStream("WeldaLioDb.sql"))
                schema = reader.ReadToEnd()
            End Using
            Using connection As New SqliteConnection(connectionString), command As New SqliteCommand("SELECT count(*) FROM sqlite_master WHERE type = 'table'", connection)
                connection.Open()
                ' Counts are compared, not table names. Splitting on "CREATE TABLE" yields one
                ' more piece than there are occurrences: a script with 12 such statements gives 13
                ' pieces and a threshold of 12. A file with 12 or more tables of any kind is left
                ' alone, while one with 11 gets the whole script. The split is case-sensitive, so
                ' a lower-case "create table" is not counted.
                If CInt(command.ExecuteScalar()) >= (schema.Split(New String() {"CREATE TABLE"}, StringSplitOptions.None).Length - 1) Then
                    Return
                End If
                ' The same command object is reused: the script replaces the count query's text,
                ' and the insert below replaces the script.
                command.CommandText = schema
                command.ExecuteNonQuery()
                ' A new database gets the one employee the code keeps from deletion (frmData.Employees): the
                ' administrator, as whom a new user logs in on the pop-up with the default password 123456. Its
                ' password note is built the way frmData.GeneratePassword builds one (the password's characters
                ' 1, 3 and 5 at places 6, 14 and 17, the digits of 97 minus its length at places 19 and 2), with
                ' "0" as the filler.
                command.CommandText = "INSERT INTO Employees (Password, EmployeeName, JobDescription) VALUES (@password, @name, @role)"
                ' The parameter collection is still empty here because the count query used none.
                ' EmployeeID is not in the column list, so its value is left to the table's
                ' definition. The insert runs every time the script runs.
                command.Parameters.AddWithValue("@password", "0010002000000040060900000")
                command.Parameters.AddWithValue("@name", StringDecoder.DecodeText("QQBkAG0AaQBuAA=="))
                command.Parameters.AddWithValue("@role", StringDecoder.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA="))
                command.ExecuteNonQuery()
            End Using
        End Sub

        ' The convention of the multi-condition queries' callers: the token JQA= alone means "any value", text
        ' wrapped in it on both ends means "contains", other text must match. Returns the condition on column.
        Friend Shared Function FilterCondition(ByVal command As SqliteCommand, ByVal column As String, ByVal value As String) As String
            ' In the examples below, T stands for this token.
            Dim anyValue As String = StringDecoder.DecodeText("JQA=")
            ' The name comes from the parameter count before any branch, so it is unique on the
            ' command. The any-value branch adds no parameter, so the next call reuses the same
            ' number. With @from and @to already present, the first added filter is @f2.
            Dim name As String = "@f" & command.Parameters.Count
            ' Value T alone yields "1 = 1" and adds no parameter, which keeps the surrounding AND
            ' chain valid.
            If value = anyValue Then
                Return "1 = 1"
            End If
            ' The length test lets T itself, already handled, and shorter strings fall through.
            ' For "TboltT" the parameter is "bolt" and the condition is instr(column, @f2) > 0, a
            ' case-sensitive substring test; "TT" leaves an empty inner text. A value that only
            ' starts or only ends with T falls through to exact match with T kept. A Nothing value
            ' is not equal to T and then fails at value.Length.
            If value.Length >= 2 * anyValue.Length AndAlso value.StartsWith(anyValue) AndAlso value.EndsWith(anyValue) Then
                command.Parameters.AddWithValue(name, value.Substring(anyValue.Length, value.Length - 2 * anyValue.Length))
                Return "instr(" & column & ", " & name & ") > 0"
            End If
            ' The column goes into the SQL text as written and only the value is a parameter, so
            ' callers pass fixed column expressions such as "p.Status". A NULL column from an
            ' unmatched LEFT JOIN satisfies neither = nor instr, so such rows pass only through "1
            ' = 1".
            command.Parameters.AddWithValue(name, value)
            Return column & " = " & name
        End Function

    End Class

    ' The members every adapter below has in the generated shape.
    Public MustInherit Class WeldaLioDbTableAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' The Adapter property builds this on first use, and the Connection setter drops it,
        ''' because its insert, update and delete commands are bound to the connection they were
        ''' created with.
        ''' </summary>
        Private _adapter As SqliteDataAdapter

        ''' <summary>
        ''' This is created on the first read of Connection. Fill, Update and ExecuteQuery all build
        ''' their commands on this one connection object.
        ''' </summary>
        Private _connection As SqliteConnection

        ''' <summary>
        ''' True by default, so each fill empties the DataTable first. When a caller sets it False,
        ''' rows from successive fills collect in the same table.
        ''' </summary>
        Private _clearBeforeFill As Boolean = True

        ''' <summary>
        ''' This text must begin with "SELECT " and contain " FROM ", because ColumnNames cuts the
        ''' column list out between those two markers.
        ''' </summary>
        Private ReadOnly _selectSql As String

        ''' <summary>
        ''' Nothing for display adapters; InitAdapter then builds no insert, update or delete
        ''' command.
        ''' </summary>
        Private ReadOnly _tableName As String

        ''' <summary>
        ''' This one column identifies a row for Update and Delete, and it must also appear in the
        ''' SELECT list.
        ''' </summary>
        Private ReadOnly _keyColumn As String

        ' selectSql lists the columns in the DataSet table's order; tableName and keyColumn name the base table
        ' that Update writes (none for a display table).
        Protected Sub New(ByVal selectSql As String, Optional ByVal tableName As String = Nothing, Optional ByVal keyColumn As String = Nothing)
            ' Only the three texts are stored; no connection or adapter exists until first use.
            MyBase.New()
            Me._selectSql = selectSql
            Me._tableName = tableName
            Me._keyColumn = keyColumn
        End Sub

        ''' <summary>
        ''' The getter creates a closed connection on demand. The setter discards the adapter so
        ''' that InitAdapter rebuilds the write commands on the new connection; the old connection
        ''' is neither closed nor disposed here.
        ''' </summary>
        Friend Property Connection() As SqliteConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = WeldaLioDb.CreateConnection()
                End If
                Return Me._connection
            End Get
            Set(ByVal value As SqliteConnection)
                Me._connection = value
                Me._adapter = Nothing
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        ''' <summary>
        ''' Every use goes through this property, so InitAdapter runs once per connection, on the
        ''' first Fill or Update.
        ''' </summary>
        Private ReadOnly Property Adapter() As SqliteDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        Private Sub InitAdapter()
            Me._adapter = New SqliteDataAdapter()
            ' Without a table name, the adapter has only the SelectCommand that FillWith sets. A
            ' display adapter can therefore fill a table but has no commands to write rows back.
            If (Me._tableName Is Nothing) Then
                Return
            End If
            Dim key As String = Me._keyColumn
            Dim columns As String() = Me.ColumnNames()
            ' For AutoNote this gives "INSERT INTO AutoNote (NoteID, NoteText, ProjectID) VALUES
            ' (@NoteID, @NoteText, @ProjectID)". The key column is included, so its value comes
            ' from the DataRow.
            Me._adapter.InsertCommand = Me.NewCommand("INSERT INTO " & Me._tableName & " (" & String.Join(", ", columns) & ") VALUES (@" & String.Join(", @", columns) & ")")
            ' For AutoNote this gives "UPDATE AutoNote SET NoteID = @NoteID, NoteText = @NoteText,
            ' ProjectID = @ProjectID WHERE NoteID = @Original_NoteID", which sets every column,
            ' the key included.
            Me._adapter.UpdateCommand = Me.NewCommand("UPDATE " & Me._tableName & " SET " & String.Join(", ", Array.ConvertAll(columns, Function(c) c & " = @" & c)) & " WHERE " & key & " = @Original_" & key)
            Me._adapter.DeleteCommand = Me.NewCommand("DELETE FROM " & Me._tableName & " WHERE " & key & " = @Original_" & key)
            For Each column As String In columns
                ' SourceColumn holds the database-side name. During Update the adapter translates
                ' it, through the mapping MapColumns builds, into the DataTable column at the same
                ' position. DbType.Object leaves the value's type to the provider.
                Me._adapter.InsertCommand.Parameters.Add(New SqliteParameter("@" & column, DbType.Object, column))
                Me._adapter.UpdateCommand.Parameters.Add(New SqliteParameter("@" & column, DbType.Object, column))
            Next
            Dim original As New SqliteParameter("@Original_" & key, DbType.Object, key)
            ' The WHERE uses the key as it was loaded, so a row whose key was edited in the
            ' DataSet still reaches its database row; the new key goes into SET.
            original.SourceVersion = DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(original)
            ' The delete command gets a new parameter object of its own rather than the one just
            ' added to the update command.
            original = New SqliteParameter("@Original_" & key, DbType.Object, key)
            original.SourceVersion = DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(original)
        End Sub

        ''' <summary>
        ''' Reading the Connection property creates the connection on first need. The command is not
        ''' opened here: Fill opens and closes the connection itself, and ExecuteQuery does the same
        ''' explicitly.
        ''' </summary>
        Protected Function NewCommand(ByVal sql As String) As SqliteCommand
            Return New SqliteCommand(sql, Me.Connection)
        End Function

        ' Maps the database columns, by position, onto the columns of the DataSet table.
        Private Sub MapColumns(ByVal dataTable As DataTable)
            ' The mappings are cleared on each call because Fill and Update may be given different
            ' DataTables over the adapter's life. "Table" is the default source-table name the
            ' DataAdapter uses when it fills.
            Me.Adapter.TableMappings.Clear()
            Dim mapping As Common.DataTableMapping = Me.Adapter.TableMappings.Add("Table", dataTable.TableName)
            Dim i As Integer
            ' The loop follows the DataTable's columns. A table with more columns than the SELECT
            ' list makes ColumnNames(i) go out of range, and extra SELECT columns get no mapping
            ' here. For Clients, Mobile maps to Columns(0) and ClientID to Columns(8).
            For i = 0 To dataTable.Columns.Count - 1
                mapping.ColumnMappings.Add(Me.ColumnNames(i), dataTable.Columns(i).ColumnName)
            Next
        End Sub

        ' The column names of the SELECT, in order (a display table's aliases).
        Private Function ColumnNames() As String()
            ' 7 is the length of "SELECT ". Everything up to " FROM " is split on each comma, so
            ' no expression in the list may contain a comma of its own.
            Dim names As String() = Me._selectSql.Substring(7, Me._selectSql.IndexOf(" FROM ") - 7).Split(","c)
            Dim i As Integer
            For i = 0 To names.Length - 1
                ' Only the part after the last dot or space is kept: " p.Billing" gives "Billing",
                ' " Tel" gives "Tel", and "x AS y" would give "y".
                names(i) = names(i).Substring(names(i).LastIndexOfAny(New Char() {"."c, " "c}) + 1)
            Next
            Return names
        End Function

        Public Overridable Function Fill(ByVal dataTable As DataTable) As Integer
            ' No filter is applied: every row of the SELECT is returned, joins included for
            ' display adapters.
            Return Me.FillWith(dataTable, Me.NewCommand(Me._selectSql))
        End Function

        ' Fills dataTable from this adapter's SELECT with condition (parameters @p0, @p1 ... = values).
        Protected Function FillWhere(ByVal dataTable As DataTable, ByVal condition As String, ByVal ParamArray values As Object()) As Integer
            Dim command As SqliteCommand = Me.NewCommand("")
            Dim i As Integer
            ' Values are bound by position as @p0, @p1 and so on. For example, "Task = @p0 AND
            ' ProjectID = @p1" gets @p0 = Task and @p1 = ProjectID, so the placeholders must match
            ' the values in count and order. The command starts with empty text, and the other
            ' overload supplies it.
            For i = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return Me.FillWhere(dataTable, condition, command)
        End Function

        ' The same with a command that already holds the condition's parameters.
        Protected Function FillWhere(ByVal dataTable As DataTable, ByVal condition As String, ByVal command As SqliteCommand) As Integer
            ' Any earlier text is overwritten while the parameters stay. The display SELECTs end
            ' with their joins, so conditions can use the aliases t, p, e, c, x and et.
            command.CommandText = Me._selectSql & " WHERE " & condition
            Return Me.FillWith(dataTable, command)
        End Function

        Private Function FillWith(ByVal dataTable As DataTable, ByVal command As SqliteCommand) As Integer
            ' The select command is replaced on every fill, so the adapter keeps the last one
            ' used.
            Me.Adapter.SelectCommand = command
            ' The mapping must be in place before Fill, so that the database column names, which
            ' can differ from the DataSet table's names, land in the table's columns.
            Me.MapColumns(dataTable)
            If (Me.ClearBeforeFill = True) Then
                ' The table is cleared before the query runs, so a failing query leaves it empty.
                dataTable.Clear()
            End If
            ' DbDataAdapter.Fill opens a closed connection for the call and closes it again. The
            ' open raises StateChange and with it the schema check. The result is the number of
            ' rows added or refreshed.
            Return Me.Adapter.Fill(dataTable)
        End Function

        Public Overridable Function Update(ByVal dataTable As DataTable) As Integer
            ' The mapping is rebuilt so that parameter SourceColumns resolve against this
            ' DataTable. The DataAdapter then runs the insert, update or delete command for each
            ' changed row according to its RowState, and returns the number of rows affected.
            Me.MapColumns(dataTable)
            Return Me.Adapter.Update(dataTable)
        End Function

        ' Runs a DELETE query with parameters @p0, @p1 ... = values; opens the connection only for the call.
        Protected Function ExecuteQuery(ByVal sql As String, ByVal ParamArray values As Object()) As Integer
            ' Unlike FillWhere, the whole SQL comes from the caller; only the values become
            ' parameters.
            Dim command As SqliteCommand = Me.NewCommand(sql)
            Dim i As Integer
            For i = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            ' The state is recorded before opening so that the Finally block can restore it.
            Dim previousState As ConnectionState = command.Connection.State
            ' ConnectionState is a flag set, so the Open bit is tested with And. Opening here
            ' raises StateChange, so a delete can create a missing schema first.
            If ((command.Connection.State And ConnectionState.Open) <> ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Try
                Return command.ExecuteNonQuery()
            Finally
                ' Only a connection this method opened gets closed; one the caller already had
                ' open stays open. The close also runs when ExecuteNonQuery throws. The return
                ' value is the number of rows deleted.
                If (previousState = ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
        End Function

    End Class

    Public Class ClientsTableAdapter
        Inherits WeldaLioDbTableAdapter

        Public Sub New()
            ' This order must follow the DataSet table's columns, because MapColumns pairs them by
            ' position: Mobile is the table's first column and ClientID its ninth.
            MyBase.New("SELECT Mobile, Tel, Email, ClientName, Address, Fax, Remark, ContactPerson, ClientID FROM Clients", "Clients", "ClientID")
        End Sub
    End Class

    Public Class CurrencyTableAdapter
        Inherits WeldaLioDbTableAdapter

        Public Sub New()
            ' The currency name is its own key, so Update's WHERE is "Currency =
            ' @Original_Currency". Renaming a currency therefore rewrites the row that had the old
            ' name.
            MyBase.New("SELECT Currency, Symbol FROM Currency", "Currency", "Currency")
        End Sub

        Public Overridable Function FillByCurrencyName(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.CurrencyDataTable, ByVal Currency As String) As Integer
            ' The match is exact, through @p0. When nothing matches and ClearBeforeFill is True,
            ' the table is left empty.
            Return Me.FillWhere(dataTable, "Currency = @p0", Currency)
        End Function

        Public Overridable Function FillBySymbol(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.CurrencyDataTable, ByVal Symbol As String) As Integer
            Return Me.FillWhere(dataTable, "Symbol = @p0", Symbol)
        End Function
    End Class

    Public Class ProjectsTableAdapter
        Inherits WeldaLioDbTableAdapter

        Public Sub New()
            MyBase.New("SELECT Status, Estimation, Billing, Price, Currency, Remarks, ProjectID, ProjectName, StartDate, StatusDate, TotalHours, AlertIfExceedsTime, RetainerInterval, TotalExpenses, ProjectManager, ProjectGroup, OrderNumber, ClientID FROM Projects", "Projects", "ProjectID")
        End Sub

        Public Overridable Function FillByCurrencyName(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectsDataTable, ByVal Currency As String) As Integer
            Return Me.FillWhere(dataTable, "Currency = @p0", Currency)
        End Function

        ''' <summary>
        ''' Only the Projects row is deleted. Tasks, task types and expenses are removed by
        ''' DeleteProjectTasks, DeleteProjectTasksTypes and DeleteProjectExpenses, not here.
        ''' </summary>
        Public Overridable Function DeleteProject(ByVal ProjectID As String) As Integer
            Return Me.ExecuteQuery("DELETE FROM Projects WHERE ProjectID = @p0", ProjectID)
        End Function
    End Class

    Public Class TasksTypesTableAdapter
        Inherits WeldaLioDbTableAdapter

        Public Sub New()
            MyBase.New("SELECT TaskTypeID, ProjectID, Task, TaskRate, TaskTypeCode, TaskDescription FROM TasksTypes", "TasksTypes", "TaskTypeID")
        End Sub

        Public Overridable Function FillByTaskTypeDescriptionAndGeneralTaskTypeIndication(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TasksTypesDataTable, ByVal Task As String, ByVal ProjectID As String) As Integer
            ' Both values must match exactly, so the same Task name under another project, or
            ' under the general mark, is not returned.
            Return Me.FillWhere(dataTable, "Task = @p0 AND ProjectID = @p1", Task, ProjectID)
        End Function

        ' The task types for every project: their ProjectID is the general mark -1 (LQAxAA==) that frmData.SaveTaskType stores.
        Public Overridable Function FillByGeneralTaskTypeIndication(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TasksTypesDataTable) As Integer
            Return Me.FillWhere(dataTable, "ProjectID = @p0", StringDecoder.DecodeText("LQAxAA=="))
        End Function

        Public Overridable Function DeleteProjectTasksTypes(ByVal ProjectID As String) As Integer
            Return Me.ExecuteQuery("DELETE FROM TasksTypes WHERE ProjectID = @p0", ProjectID)
        End Function
    End Class

    Public Class TasksListTableAdapter
        Inherits WeldaLioDbTableAdapter

        Public Sub New()
            MyBase.New("SELECT TaskID, Task, TaskRate, ProjectID, EmployeeID, StartDate, StartTime, EndTime, Remarks, ReducedTime, Status FROM TasksList", "TasksList", "TaskID")
        End Sub

        Public Overridable Function FillByEmployeeID(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TasksListDataTable, ByVal EmployeeID As String) As Integer
            Return Me.FillWhere(dataTable, "EmployeeID = @p0", EmployeeID)
        End Function

        Public Overridable Function FillByTask(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TasksListDataTable, ByVal Task As String) As Integer
            Return Me.FillWhere(dataTable, "Task = @p0", Task)
        End Function

        Public Overridable Function DeleteProjectTasks(ByVal ProjectID As String) As Integer
            Return Me.ExecuteQuery("DELETE FROM TasksList WHERE ProjectID = @p0", ProjectID)
        End Function

        Public Overridable Function DeleteTaskById(ByVal TaskID As String) As Integer
            Return Me.ExecuteQuery("DELETE FROM TasksList WHERE TaskID = @p0", TaskID)
        End Function

        Public Overridable Overloads Function Update(ByVal dataSet As Global.MilaTra.WeldaLioDbDataSet) As Integer
            ' This overload sits beside the base Update(DataTable) and writes back only the
            ' dataset's TasksList rows.
            Return Me.Update(dataSet.TasksList)
        End Function
    End Class

    Public Class EmployeesTableAdapter
        Inherits WeldaLioDbTableAdapter

        Public Sub New()
            MyBase.New("SELECT Password, EmployeeID, EmployeeName, JobDescription FROM Employees", "Employees", "EmployeeID")
        End Sub

        ''' <summary>
        ''' EmployeeID is bound as an Integer here, while the other adapters bind their IDs as
        ''' String.
        ''' </summary>
        Public Overridable Function FillByEmployeeID(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.EmployeesDataTable, ByVal EmployeeID As Integer) As Integer
            Return Me.FillWhere(dataTable, "EmployeeID = @p0", EmployeeID)
        End Function

        Public Overridable Function FillByEmployeeName(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.EmployeesDataTable, ByVal EmployeeName As String) As Integer
            Return Me.FillWhere(dataTable, "EmployeeName = @p0", EmployeeName)
        End Function

        ' The employees who may manage a project: the roles frmProject.ProjectRows accepts for the project manager list.
        Public Overridable Function FillByManagerStatus(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.EmployeesDataTable) As Integer
            ' The OR returns employees whose JobDescription equals either decoded role string
            ' exactly.
            Return Me.FillWhere(dataTable, "JobDescription = @p0 OR JobDescription = @p1", NativeLoader.DecodeText("UAByAG8AagBlAGMAdAAgAE0AYQBuAGEAZwBlAHIA"), NativeLoader.DecodeText("QQBkAG0AaQBuAGkAcwB0AHIAYQB0AG8AcgA="))
        End Function
    End Class

    Public Class ExpensesTypesTableAdapter
        Inherits WeldaLioDbTableAdapter

        Public Sub New()
            MyBase.New("SELECT ExpenseTypeID, Description, Strategy, ExpensesTypeCode FROM ExpensesTypes", "ExpensesTypes", "ExpenseTypeID")
        End Sub

        Public Overridable Function FillByExpenseTypeDescription(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ExpensesTypesDataTable, ByVal Description As String) As Integer
            Return Me.FillWhere(dataTable, "Description = @p0", Description)
        End Function
    End Class

    Public Class ProjectsExpensesTableAdapter
        Inherits WeldaLioDbTableAdapter

        Public Sub New()
            MyBase.New("SELECT Description, Date, Supplier, Remarks, Quantity, ProjectID, ExpenseID, EmployeeID, ExpenseTypeID, TotalPrice, Currency FROM ProjectsExpenses", "ProjectsExpenses", "ExpenseID")
        End Sub

        Public Overridable Function FillByEmployeeID(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectsExpensesDataTable, ByVal EmployeeID As String) As Integer
            Return Me.FillWhere(dataTable, "EmployeeID = @p0", EmployeeID)
        End Function

        Public Overridable Function FillByExpenseTypeDescription(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectsExpensesDataTable, ByVal Description As String) As Integer
            ' This matches the expense row's own Description column, not the description held in
            ' ExpensesTypes.
            Return Me.FillWhere(dataTable, "Description = @p0", Description)
        End Function

        Public Overridable Function FillByExpenseTypeID(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectsExpensesDataTable, ByVal ExpenseTypeID As String) As Integer
            Return Me.FillWhere(dataTable, "ExpenseTypeID = @p0", ExpenseTypeID)
        End Function

        Public Overridable Function DeleteExpenseById(ByVal ExpenseID As String) As Integer
            ' Exactly the rows whose ExpenseID equals the given text are removed.
            Return Me.ExecuteQuery("DELETE FROM ProjectsExpenses WHERE ExpenseID = @p0", ExpenseID)
        End Function

        Public Overridable Function DeleteProjectExpenses(ByVal ProjectID As String) As Integer
            Return Me.ExecuteQuery("DELETE FROM ProjectsExpenses WHERE ProjectID = @p0", ProjectID)
        End Function
    End Class

    Public Class EmployeesRatesTableAdapter
        Inherits WeldaLioDbTableAdapter

        Public Sub New()
            MyBase.New("SELECT RateID, EmployeeID, ProjectID, TaskTypeID, Currency, Notes, DefinitionDate, HourPrice, HourCost FROM EmployeesRates", "EmployeesRates", "RateID")
        End Sub

        Public Overridable Function FillByEmployeeIDProjectIDTaskTypeIDCurrency(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.EmployeesRatesDataTable, ByVal EmployeeID As String, ByVal ProjectID As String, ByVal TaskTypeID As String, ByVal Currency As String) As Integer
            ' All four values must match exactly; nothing here limits how many rates share one
            ' combination.
            Return Me.FillWhere(dataTable, "EmployeeID = @p0 AND ProjectID = @p1 AND TaskTypeID = @p2 AND Currency = @p3", EmployeeID, ProjectID, TaskTypeID, Currency)
        End Function
    End Class

    Public Class AssignEmployeesToProjectsTableAdapter
        Inherits WeldaLioDbTableAdapter

        Public Sub New()
            MyBase.New("SELECT AssignID, EmployeeID, ProjectID FROM AssignEmployeesToProjects", "AssignEmployeesToProjects", "AssignID")
        End Sub

        Public Overridable Function FillByEmployeeIDAndProjectID(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.AssignEmployeesToProjectsDataTable, ByVal EmployeeID As String, ByVal ProjectID As String) As Integer
            ' Returns every assignment row that links this employee to this project, and none when
            ' no such link exists.
            Return Me.FillWhere(dataTable, "EmployeeID = @p0 AND ProjectID = @p1", EmployeeID, ProjectID)
        End Function
    End Class

    Public Class AutoNoteTableAdapter
        Inherits WeldaLioDbTableAdapter

        Public Sub New()
            MyBase.New("SELECT NoteID, NoteText, ProjectID FROM AutoNote", "AutoNote", "NoteID")
        End Sub
    End Class

    ' Today's tasks and the activity report: TasksList with its project, employee and client.
    Public Class TodayTasksDisplayTableAdapter
        Inherits WeldaLioDbTableAdapter

        Public Sub New()
            ' The LEFT JOINs keep each task even when its project, employee or client is missing;
            ' those columns then come back as NULL. There is no table name, so this adapter is
            ' read-only.
            MyBase.New("SELECT p.Billing, p.Currency, t.Task, t.Remarks, p.ProjectName, t.TaskRate, t.TaskID, t.StartDate, t.StartTime, t.EndTime, t.ReducedTime, e.EmployeeName, t.EmployeeID, c.ClientName FROM TasksList t LEFT JOIN Projects p ON p.ProjectID = t.ProjectID LEFT JOIN Employees e ON e.EmployeeID = t.EmployeeID LEFT JOIN Clients c ON c.ClientID = p.ClientID")
        End Sub

        ' The tasks started between the two dates that match every filter (see WeldaLioDb.FilterCondition); the
        ' project passes either of the two statuses.
        Public Overridable Function FillByMultipleConditionsProNetwork(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.TodayTasksDisplayDataTable, ByVal fromDate As Date, ByVal toDate As Date, ByVal projectName As String, ByVal task As String, ByVal employeeName As String, ByVal projectStatus As String, ByVal reopenedStatus As String, ByVal projectManager As String, ByVal remarks As String, ByVal currency As String, ByVal billing As String, ByVal clientID As String) As Integer
            Dim command As SqliteCommand = Me.NewCommand("")
            command.Parameters.AddWithValue("@from", fromDate)
            ' The upper bound is exclusive and one day past toDate, so a task started at any time
            ' on toDate is included. A fromDate equal to toDate covers that single day.
            command.Parameters.AddWithValue("@to", toDate.AddDays(1))
            ' Parameters are added in order: @from, @to, then @f2 upward, only for filters that
            ' are not T. In the status group, T for either status makes the group true. A task
            ' without a project has a NULL p.Status and passes this group only that way.
            Return Me.FillWhere(dataTable, "t.StartDate >= @from AND t.StartDate < @to" & _
                " AND " & WeldaLioDb.FilterCondition(command, "p.ProjectName", projectName) & _
                " AND " & WeldaLioDb.FilterCondition(command, "t.Task", task) & _
                " AND " & WeldaLioDb.FilterCondition(command, "e.EmployeeName", employeeName) & _
                " AND (" & WeldaLioDb.FilterCondition(command, "p.Status", projectStatus) & " OR " & WeldaLioDb.FilterCondition(command, "p.Status", reopenedStatus) & ")" & _
                " AND " & WeldaLioDb.FilterCondition(command, "p.ProjectManager", projectManager) & _
                " AND " & WeldaLioDb.FilterCondition(command, "t.Remarks", remarks) & _
                " AND " & WeldaLioDb.FilterCondition(command, "p.Currency", currency) & _
                " AND " & WeldaLioDb.FilterCondition(command, "p.Billing", billing) & _
                " AND " & WeldaLioDb.FilterCondition(command, "p.ClientID", clientID), command)
        End Function
    End Class

    ' The projects with their client.
    Public Class ProjectsDisplayTableAdapter
        Inherits WeldaLioDbTableAdapter

        Public Sub New()
            ' Projects without a client are kept, with a NULL ClientName.
            MyBase.New("SELECT p.ProjectID, p.ProjectName, p.StartDate, p.Status, p.StatusDate, p.TotalHours, p.Estimation, p.AlertIfExceedsTime, p.Billing, p.Price, p.Currency, p.RetainerInterval, p.TotalExpenses, p.Remarks, p.ProjectManager, c.ClientName, p.ClientID FROM Projects p LEFT JOIN Clients c ON c.ClientID = p.ClientID")
        End Sub

        ' The projects started between the two dates that match every filter (see WeldaLioDb.FilterCondition).
        Public Overridable Function FillByMultipleConditions(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectsDisplayDataTable, ByVal fromDate As Date, ByVal toDate As Date, ByVal status As String, ByVal billing As String, ByVal projectManager As String, ByVal projectName As String, ByVal clientID As String) As Integer
            Dim command As SqliteCommand = Me.NewCommand("")
            command.Parameters.AddWithValue("@from", fromDate)
            command.Parameters.AddWithValue("@to", toDate.AddDays(1))
            ' The date bound applies to p.StartDate, and the clientID filter compares p.ClientID
            ' either exactly or as contained text.
            Return Me.FillWhere(dataTable, "p.StartDate >= @from AND p.StartDate < @to" & _
                " AND " & WeldaLioDb.FilterCondition(command, "p.Status", status) & _
                " AND " & WeldaLioDb.FilterCondition(command, "p.Billing", billing) & _
                " AND " & WeldaLioDb.FilterCondition(command, "p.ProjectManager", projectManager) & _
                " AND " & WeldaLioDb.FilterCondition(command, "p.ProjectName", projectName) & _
                " AND " & WeldaLioDb.FilterCondition(command, "p.ClientID", clientID), command)
        End Function
    End Class

    ' The expenses with their employee, project and client.
    Public Class ProjectExpensesDisplayTableAdapter
        Inherits WeldaLioDbTableAdapter

        Public Sub New()
            ' ExpensesTypes is joined only for the expense-type filter and none of its columns is
            ' selected, so the 16 listed columns line up with the DataSet table.
            MyBase.New("SELECT x.Description, x.Date, x.Supplier, x.Remarks, x.Quantity, x.ProjectID, x.ExpenseID, x.EmployeeID, x.ExpenseTypeID, x.TotalPrice, x.Currency, e.EmployeeName, p.ProjectName, p.StartDate, p.ProjectManager, p.ClientID FROM ProjectsExpenses x LEFT JOIN Employees e ON e.EmployeeID = x.EmployeeID LEFT JOIN Projects p ON p.ProjectID = x.ProjectID LEFT JOIN ExpensesTypes et ON et.ExpenseTypeID = x.ExpenseTypeID")
        End Sub

        ' The expenses dated between the two dates that match every filter (see WeldaLioDb.FilterCondition).
        Public Overridable Function FillByExpensesByMultipleConditionsProNetwork(ByVal dataTable As Global.MilaTra.WeldaLioDbDataSet.ProjectExpensesDisplayDataTable, ByVal fromDate As Date, ByVal toDate As Date, ByVal expenseType As String, ByVal supplier As String, ByVal remarks As String, ByVal projectName As String, ByVal employeeName As String, ByVal projectManager As String, ByVal currency As String, ByVal clientID As String) As Integer
            Dim command As SqliteCommand = Me.NewCommand("")
            command.Parameters.AddWithValue("@from", fromDate)
            command.Parameters.AddWithValue("@to", toDate.AddDays(1))
            ' The dates bound x.Date, the expense's own date; p.StartDate is only displayed.
            Return Me.FillWhere(dataTable, "x.Date >= @from AND x.Date < @to" & _
                " AND " & WeldaLioDb.FilterCondition(command, "et.Description", expenseType) & _
                " AND " & WeldaLioDb.FilterCondition(command, "x.Supplier", supplier) & _
                " AND " & WeldaLioDb.FilterCondition(command, "x.Remarks", remarks) & _
                " AND " & WeldaLioDb.FilterCondition(command, "p.ProjectName", projectName) & _
                " AND " & WeldaLioDb.FilterCondition(command, "e.EmployeeName", employeeName) & _
                " AND " & WeldaLioDb.FilterCondition(command, "p.ProjectManager", projectManager) & _
                " AND " & WeldaLioDb.FilterCondition(command, "x.Currency", currency) & _
                " AND " & WeldaLioDb.FilterCondition(command, "p.ClientID", clientID), command)
        End Function
    End Class

    Public Class ProjectsListTableAdapter
        Inherits WeldaLioDbTableAdapter

        Public Sub New()
            ' There is no table name or key, so this two-column adapter is read-only.
            MyBase.New("SELECT ProjectID, ProjectName FROM Projects")
        End Sub
    End Class

    ' The task types with their project.
    Public Class TasksTypesDisplayTableAdapter
        Inherits WeldaLioDbTableAdapter

        Public Sub New()
            ' Task types stored under the general ProjectID mark match no project, so their
            ' ProjectName and Status are NULL.
            MyBase.New("SELECT tt.Task, tt.TaskDescription, tt.TaskTypeCode, tt.TaskTypeID, tt.ProjectID, tt.TaskRate, p.ProjectName, p.Status FROM TasksTypes tt LEFT JOIN Projects p ON p.ProjectID = tt.ProjectID")
        End Sub
    End Class

    ' The tasks with their employee, task type, project and client.
    Public Class TasksListDisplayTableAdapter
        Inherits WeldaLioDbTableAdapter

        Public Sub New()
            ' A task type matches only where both Task and ProjectID agree. If several types share
            ' both values, the task appears once for each of them.
            MyBase.New("SELECT t.Task, t.Remarks, e.EmployeeName, t.TaskID, t.TaskRate, t.StartDate, t.StartTime, t.EndTime, t.ReducedTime, tt.TaskTypeID, p.ProjectName, c.ClientName FROM TasksList t LEFT JOIN Projects p ON p.ProjectID = t.ProjectID LEFT JOIN Employees e ON e.EmployeeID = t.EmployeeID LEFT JOIN Clients c ON c.ClientID = p.ClientID LEFT JOIN TasksTypes tt ON tt.Task = t.Task AND tt.ProjectID = t.ProjectID")
        End Sub
    End Class

    ' No query of it is called; frmWeldaLioMain.LoadAndClose only closes its connection.
    Public Class TasksListBetweenDatesTableAdapter
        Inherits WeldaLioDbTableAdapter

        Public Sub New()
            MyBase.New(Nothing)
        End Sub
    End Class

End Namespace
