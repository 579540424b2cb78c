' Stands in for System.Data.OleDb's OleDbCommand, OleDbParameter(Collection) and OleDbType with the
' Jet provider: runs the translated statement on the SQLite connection, "?" parameters by position.
Option Strict On
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Inherits DbCommand

        Private Text As String = ""
        Private Conn As OleDbConnection
        Private Trans As OleDbTransaction
        Private ReadOnly Params As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Conn = connection
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection, ByVal transaction As OleDbTransaction)
            CommandText = cmdText
            Conn = connection
            Trans = transaction
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = If(value, "")
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer = 30
        ''' <summary>
        ''' The stored CommandType is never read by Run, so StoredProcedure or TableDirect text
        ''' still runs as plain SQL, unlike the real command.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

        Public Shadows Property Connection As OleDbConnection
            Get
                Return Conn
            End Get
            Set(ByVal value As OleDbConnection)
                Conn = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return Conn
            End Get
            Set(ByVal value As DbConnection)
                Conn = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows Property Transaction As OleDbTransaction
            Get
                Return Trans
            End Get
            Set(ByVal value As OleDbTransaction)
                Trans = value
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return Trans
            End Get
            Set(ByVal value As DbTransaction)
                Trans = CType(value, OleDbTransaction)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return Params
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return Params
            End Get
        End Property

        ''' <summary>
        ''' Does nothing in this stub; the real command tries to cancel the running statement.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Does nothing in this stub; the real Prepare throws when the connection is not open.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Return Run(Function(c, j) c.ExecuteNonQuery())
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using r = ExecuteReader()
                If r.Read() AndAlso r.FieldCount > 0 Then Return r.GetValue(0)
            End Using
            Return Nothing
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Return Run(Function(c, j)
                           Using r = c.ExecuteReader(behavior And Not CommandBehavior.CloseConnection)
                               Return New OleDbDataReader(r, behavior, j)
                           End Using
                       End Function)
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function

        ' One statement at a time per connection (the schedule poller shares it from its thread).
        ' A transaction that is already committed is not used, as with Jet.
        Private Function Run(Of T)(ByVal work As Func(Of SqliteCommand, JetSql, T)) As T
            If Conn Is Nothing OrElse Conn.Inner Is Nothing Then Throw New InvalidOperationException("The command requires an open and available Connection. The connection's current state is closed.")
            SyncLock Conn
                Dim j As JetSql = Nothing
                Try
                    j = JetSql.Translate(Text, AddressOf Conn.Attach)
                    Dim shadowed = Conn.Shadowed()
                    If shadowed IsNot Nothing AndAlso shadowed.Count > 0 Then j = JetSql.Translate(Text, AddressOf Conn.Attach, shadowed)
                    Dim dates As New HashSet(Of String)
                    Dim sql = Statement(j, dates)
                    Using c = Conn.Inner.CreateCommand()
                        c.CommandText = sql
                        c.CommandTimeout = CommandTimeout
                        For i = 0 To j.ParamCount - 1
                            If i >= Params.Count Then Throw New OleDbException("No value given for one or more required parameters.", -2147217904)
                            Dim v = Params(i).SqlValue()
                            Dim d As DateTime
                            If dates.Contains("@p" & i) AndAlso TypeOf v Is String AndAlso JetSql.ParseDate(CStr(v), d) Then v = JetSql.IsoDate(d)
                            c.Parameters.Add(New SqliteParameter("@p" & i, v))
                        Next
                        Return work(c, j)
                    End Using
                Catch e As SqliteException
                    Throw OleDbException.From(e)
                Finally
                    If j Is Nothing OrElse j.IsDdl Then Conn.Columns.Clear()
                End Try
            End SyncLock
        End Function

        ' The statement to run: quoted dates written to date columns become ISO text (dates lists
        ' the "?" that write to them);
        ' INSERT INTO T SELECT * matches columns by name; SELECT * INTO copies the source's
        ' definition (types and keys) before its rows.
        Private Function Statement(ByVal j As JetSql, ByVal dates As HashSet(Of String)) As String
            If j.DateValues.Count > 0 Then
                Dim cols = TableColumns("main", j.ValuesTable)
                For Each v In j.DateValues
                    Dim type As String = Nothing
                    Dim d As DateTime
                    If cols.TryGetValue(v.Key, type) AndAlso type.StartsWith("DATE") Then
                        Dim tok = j.Toks(v.Value)
                        If tok.Kind = JetSql.K.Param Then
                            dates.Add(tok.Text)
                        ElseIf JetSql.ParseDate(tok.Text.Substring(1, tok.Text.Length - 2).Replace("''", "'"), d) Then
                            tok.Text = "'" & JetSql.IsoDate(d) & "'"
                        End If
                    End If
                Next
            End If
            Dim src = j.SourceSchema & ".[" & j.SourceTable & "]"
            If j.InsertTable IsNot Nothing AndAlso j.SourceTable IsNot Nothing Then
                Dim target = TableColumns("main", j.InsertTable)
                Dim source = TableColumns(j.SourceSchema, j.SourceTable)
                If target.Count > 0 AndAlso source.Count > 0 Then
                    For Each c In source.Keys
                        If Not target.ContainsKey(c) Then Throw New OleDbException("The INSERT INTO statement contains the following unknown field name: '" & c & "'.", OleDbException.InCommand)
                    Next
                    Dim list = "[" & String.Join("], [", source.Keys) & "]"
                    Return "INSERT INTO main.[" & j.InsertTable & "] (" & list & ") SELECT " & list & " FROM " & src
                End If
            ElseIf j.IntoTable IsNot Nothing AndAlso j.SourceTable IsNot Nothing Then
                Dim create As Object
                Using c = Conn.Inner.CreateCommand()
                    c.CommandText = "SELECT sql FROM " & j.SourceSchema & ".sqlite_master WHERE type = 'table' AND name = @n COLLATE NOCASE"
                    c.Parameters.Add(New SqliteParameter("@n", j.SourceTable))
                    create = c.ExecuteScalar()
                End Using
                If TypeOf create Is String Then
                    Dim t = JetSql.Tokenize(CStr(create))
                    Dim n = 0, seen = 0
                    While n < t.Count AndAlso seen < 3
                        If t(n).Kind <> JetSql.K.Ws Then seen += 1
                        n += 1
                    End While
                    t(n - 1).Text = "main.[" & j.IntoTable & "]"
                    Conn.Exec(String.Concat(t.Select(Function(x) x.Text)))
                    Return "INSERT INTO main.[" & j.IntoTable & "] SELECT * FROM " & src
                End If
            End If
            Return j.Sql()
        End Function

        ' Column name to declared type (upper case), in table order; the main file's are kept.
        Private Function TableColumns(ByVal schema As String, ByVal table As String) As Dictionary(Of String, String)
            Dim cols As Dictionary(Of String, String) = Nothing
            If schema = "main" AndAlso Conn.Columns.TryGetValue(table, cols) Then Return cols
            cols = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Using c = Conn.Inner.CreateCommand()
                c.CommandText = "PRAGMA " & schema & ".table_info([" & table & "])"
                Using r = c.ExecuteReader()
                    While r.Read()
                        cols(CStr(r.GetValue(1))) = CStr(r.GetValue(2)).ToUpperInvariant()
                    End While
                End Using
            End Using
            If schema = "main" Then Conn.Columns(table) = cols
            Return cols
        End Function

    End Class

    ''' <summary>
    ''' Holds only these eight members of the real enum, with the same numeric values.
    ''' </summary>
    Public Enum OleDbType
        [Integer] = 3
        [Date] = 7
        [Boolean] = 11
        BigInt = 20
        Guid = 72
        DBTimeStamp = 135
        VarWChar = 202
        VarBinary = 204
    End Enum

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            ParameterName = name
            OleDbType = dataType
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            Me.New(name, dataType)
            Me.Size = size
            SourceColumn = srcColumn
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            Me.New(parameterName, dbType, size, srcColumn)
            Me.Direction = direction
            Me.IsNullable = isNullable
            SourceVersion = srcVersion
            Me.Value = value
        End Sub

        ''' <summary>
        ''' OleDbType and DbType are kept apart here and never inferred from Value, while the real
        ''' parameter keeps the two in step and infers them from an assigned value.
        ''' </summary>
        Public Property OleDbType As OleDbType = OleDbType.VarWChar
        Public Overrides Property DbType As DbType = DbType.String
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        ''' <summary>
        ''' Empty in this stub; the real method clears an explicit type so it is inferred from Value
        ''' again.
        ''' </summary>
        Public Overrides Sub ResetDbType()
        End Sub

        ' The value as stored: Yes/No as -1/0, dates as ISO text, GUIDs as text.
        Friend Function SqlValue() As Object
            Dim v = Value
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            Dim d As DateTime
            If (OleDbType = OleDbType.Date OrElse OleDbType = OleDbType.DBTimeStamp) AndAlso TypeOf v Is String AndAlso JetSql.ParseDate(CStr(v), d) Then v = d
            If OleDbType = OleDbType.Boolean AndAlso Not TypeOf v Is Boolean Then v = Convert.ToBoolean(v)
            If TypeOf v Is Boolean Then Return If(CBool(v), -1, 0)
            If TypeOf v Is DateTime Then Return JetSql.IsoDate(CDate(v))
            If TypeOf v Is Guid Then Return v.ToString()
            Return v
        End Function

    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly Items As New List(Of OleDbParameter)

        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            Items.Add(value)
            Return value
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType))
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return Items(index)
            End Get
            Set(ByVal value As OleDbParameter)
                Items(index) = value
            End Set
        End Property

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return Items
            End Get
        End Property

        Public Overloads Overrides Function Add(ByVal value As Object) As Integer
            Items.Add(CType(value, OleDbParameter))
            Return Items.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each v In values
                Add(v)
            Next
        End Sub

        Public Overrides Sub Clear()
            Items.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(Items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return Items.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return Items(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            ' A missing name gives IndexOf -1, so List throws ArgumentOutOfRangeException here,
            ' where the real collection throws IndexOutOfRangeException; the same holds for
            ' RemoveAt and SetParameter by name below.
            Return Items(IndexOf(parameterName))
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return Items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return Items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            Items.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            Items.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            Items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            Items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            Items(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            Items(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub

    End Class

End Namespace
