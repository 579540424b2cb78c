' Stands in for System.Data.OleDb's OleDbConnection, OleDbTransaction and OleDbException with the
' Jet provider (Microsoft.Jet.OLEDB.4.0): the expro4.mdb that "Data Source=" names is a SQLite 3
' file, opened through Mono.Data.Sqlite.
Option Strict On
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Open maps the Data Source path and opens it as a SQLite file, and each Open empties the
    ''' column-type cache and the list of attached files, so src names last only while the
    ''' connection stays open. OleDbTransaction wraps a SQLite transaction on the same inner
    ''' connection, and SQLite failures reach callers as OleDbException.
    ''' </summary>
    Public Class OleDbConnection
        Inherits DbConnection

        Private Cs As String = ""
        Friend Inner As SqliteConnection
        ' Declared column types per table, read when a statement writes quoted values.
        Friend ReadOnly Columns As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)
        ' Other files a statement named ([MS Access;DATABASE=...]), attached once as src1, src2, ...:
        ' SQLite keeps a file read in a transaction until it ends.
        Private ReadOnly Attached As New Dictionary(Of String, String)

        Shared Sub New()
            JetFunctions.Register()
        End Sub

        Public Sub New()
        End Sub

        ''' <summary>
        ''' This stub never parses or checks the string it is given and only ever reads Data Source
        ''' from it, whereas the real class rejects a string that names no Provider.
        ''' </summary>
        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return Cs
            End Get
            Set(ByVal value As String)
                Cs = If(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(Inner Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                For Each part In Cs.Split(";"c)
                    Dim kv = part.Split({"="c}, 2)
                    If kv.Length = 2 AndAlso kv(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then Return kv(1).Trim().Trim(""""c)
                Next
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Public Overrides Sub Open()
            If Inner IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            Dim file = MapPath(DataSource)
            If Not IO.File.Exists(file) Then Throw New OleDbException("Could not find file '" & DataSource & "'.", OleDbException.EFail)
            Dim c As New SqliteConnection("Data Source=" & file & ";Version=3;FailIfMissing=True;BinaryGUID=False")
            Try
                c.Open()
            Catch e As SqliteException
                Throw OleDbException.From(e)
            End Try
            Inner = c
            Columns.Clear()
            Attached.Clear()
        End Sub

        Public Overrides Sub Close()
            If Inner Is Nothing Then Return
            Inner.Dispose()
            Inner = Nothing
        End Sub

        Friend Function Attach(ByVal file As String) As String
            Dim name As String = Nothing
            If Attached.TryGetValue(file, name) Then Return name
            If Not IO.File.Exists(file) Then Throw New OleDbException("Could not find file '" & file & "'.", OleDbException.EFail)
            name = "src" & (Attached.Count + 1)
            Exec("ATTACH DATABASE '" & file.Replace("'", "''") & "' AS " & name)
            Attached(file) = name
            Return name
        End Function

        ' Tables of the attached files that the main file lacks (upper case): a statement names them
        ' as main.[T], so that SQLite doesn't resolve them to the other file; Nothing when none is attached.
        Friend Function Shadowed() As HashSet(Of String)
            If Attached.Count = 0 Then Return Nothing
            Dim names As New HashSet(Of String)
            Using c = Inner.CreateCommand()
                c.CommandText = String.Join(" UNION ", Attached.Values.Select(Function(a) "SELECT name FROM " & a & ".sqlite_master WHERE type = 'table'")) &
                    " EXCEPT SELECT name FROM main.sqlite_master WHERE type = 'table'"
                Using r = c.ExecuteReader()
                    While r.Read()
                        names.Add(r.GetString(0).ToUpperInvariant())
                    End While
                End Using
            End Using
            Return names
        End Function

        Friend Sub Exec(ByVal sql As String)
            Using c = Inner.CreateCommand()
                c.CommandText = sql
                c.ExecuteNonQuery()
            End Using
        End Sub

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Me)
        End Function

        ''' <summary>
        ''' The requested isolation level is ignored here, unlike the real class, which passes it to
        ''' the provider.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Return BeginTransaction()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        ' A Windows path from the settings: backslashes become slashes, a drive letter is dropped,
        ' and each part missing as written is looked up ignoring case.
        Friend Shared Function MapPath(ByVal p As String) As String
            p = p.Trim().Trim(""""c).Replace("\"c, "/"c)
            If p.Length >= 2 AndAlso p(1) = ":"c Then p = p.Substring(2)
            If IO.File.Exists(p) OrElse Directory.Exists(p) Then Return p
            Dim cur = If(p.StartsWith("/"), "/", Directory.GetCurrentDirectory())
            For Each part In p.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim nxt = Path.Combine(cur, part)
                If Not IO.File.Exists(nxt) AndAlso Not Directory.Exists(nxt) AndAlso Directory.Exists(cur) Then
                    For Each e In Directory.GetFileSystemEntries(cur)
                        If String.Equals(Path.GetFileName(e), part, StringComparison.OrdinalIgnoreCase) Then nxt = e : Exit For
                    Next
                End If
                cur = nxt
            Next
            Return cur
        End Function

    End Class

    Public NotInheritable Class OleDbTransaction
        Inherits DbTransaction

        Private Conn As OleDbConnection
        Private ReadOnly Inner As SqliteTransaction

        Friend Sub New(ByVal c As OleDbConnection)
            If c.Inner Is Nothing Then Throw New InvalidOperationException("BeginTransaction requires an open and available Connection.")
            Conn = c
            Inner = c.Inner.BeginTransaction()
        End Sub

        ' Nothing once committed or rolled back; a command handed this transaction then runs
        ' without it.
        Public Shadows ReadOnly Property Connection As OleDbConnection
            Get
                Return Conn
            End Get
        End Property

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return Conn
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                ' This is fixed whatever level was requested, where the real transaction reports
                ' the level it began with.
                Return IsolationLevel.ReadCommitted
            End Get
        End Property

        Public Overrides Sub Commit()
            Finish(True)
        End Sub

        Public Overrides Sub Rollback()
            Finish(False)
        End Sub

        Private Sub Finish(ByVal commit As Boolean)
            If Conn Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
            SyncLock Conn
                Try
                    If commit Then Inner.Commit() Else Inner.Rollback()
                Catch e As SqliteException
                    Throw OleDbException.From(e)
                End Try
            End SyncLock
            Conn = Nothing
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Conn IsNot Nothing AndAlso Conn.Inner IsNot Nothing Then
                Try
                    Rollback()
                Catch e As Exception When TypeOf e Is OleDbException OrElse TypeOf e Is InvalidOperationException
                End Try
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class

    ' ErrorCode is the HRESULT Jet gives: DB_E_NOTABLE for a missing table, DB_E_ERRORSINCOMMAND
    ' for any other fault in the statement (unknown field, wrong column count, syntax), E_FAIL
    ' for the rest.
    <Serializable()>
    Public NotInheritable Class OleDbException
        Inherits DbException

        Friend Const EFail As Integer = -2147467259
        Friend Const NoTable As Integer = -2147217865
        Friend Const InCommand As Integer = -2147217900

        ''' <summary>
        ''' Unlike the real exception, this one carries no Errors collection of provider errors, so
        ''' callers get only the message and ErrorCode.
        ''' </summary>
        Friend Sub New(ByVal message As String, ByVal code As Integer)
            MyBase.New(message, code)
        End Sub

        Friend Shared Function From(ByVal e As SqliteException) As OleDbException
            Dim m = e.Message
            If m.StartsWith("SQLite error") AndAlso m.IndexOf(ControlChars.Lf) > 0 Then m = m.Substring(m.IndexOf(ControlChars.Lf) + 1)
            Dim code = EFail
            If m.Contains("no such table") Then
                code = NoTable
            ElseIf e.ErrorCode = SQLiteErrorCode.Error Then
                code = InCommand
            End If
            Return New OleDbException(m, code)
        End Function

    End Class

End Namespace
