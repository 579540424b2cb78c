' Stands in for System.Data.OleDb's OleDbDataReader with the Jet provider: the rows of one SQLite
' result, read at once, typed as Jet types them (Long Int32, Integer Int16, Yes/No Boolean,
' Date/Time DateTime, ...), with clashing column names given as Table.Column.
Option Strict On
Imports System.Data.Common
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' The constructor reads everything from the SQLite reader at once: it takes names and declared
    ''' types, and unless SchemaOnly is asked it reads every row converted to its Jet type. It then
    ''' infers a type from the values of any column without one and rewrites the schema table with
    ''' the final names and types. Later calls read the stored rows through Pos.
    ''' </summary>
    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly Names As String()
        Private ReadOnly Types As Type()
        Private ReadOnly Rows As New List(Of Object())
        Private ReadOnly Schema As DataTable
        Private ReadOnly Affected As Integer
        Private Pos As Integer = -1
        Private Closed As Boolean
        Private Shared ReadOnly IsoText As New Regex("^\d{4}-\d\d-\d\d( \d\d:\d\d:\d\d)?$")

        Friend Sub New(ByVal r As SqliteDataReader, ByVal behavior As CommandBehavior, ByVal j As JetSql)
            Dim n = r.VisibleFieldCount
            ReDim Names(n - 1)
            ReDim Types(n - 1)
            For i = 0 To n - 1
                Names(i) = r.GetName(i)
                Types(i) = JetType(r.GetDataTypeName(i))
            Next
            Dim dup = Names.GroupBy(Function(x) x, StringComparer.OrdinalIgnoreCase).Where(Function(g) g.Count() > 1).Select(Function(g) g.Key).ToList()
            ' The schema table exists only when KeyInfo is asked or names clash, so GetSchemaTable
            ' otherwise gives Nothing, whereas the real reader returns a schema for any result.
            If dup.Count > 0 OrElse (behavior And CommandBehavior.KeyInfo) <> 0 Then Schema = r.GetSchemaTable()
            If dup.Count > 0 Then Qualify(dup, j)
            If (behavior And CommandBehavior.SchemaOnly) = 0 Then
                While r.Read()
                    Dim row(n - 1) As Object
                    For i = 0 To n - 1
                        row(i) = ToJet(Raw(r, i), Types(i))
                    Next
                    Rows.Add(row)
                End While
            End If
            Affected = r.RecordsAffected
            For i = 0 To n - 1
                If Types(i) Is Nothing Then Types(i) = Infer(i)
            Next
            If Schema IsNot Nothing Then
                Dim s = Schema.Clone()
                For i = 0 To n - 1
                    Dim row = Schema.Rows(i)
                    row("ColumnName") = Names(i)
                    row("DataType") = Types(i)
                    s.ImportRow(row)
                Next
                Schema = s
            End If
        End Sub

        ' Jet names a column that stands twice "Table.Column", the table by its alias; a table
        ' joined twice gives its aliases in FROM order. A column of one table selected twice
        ' keeps its name.
        Private Sub Qualify(ByVal dup As List(Of String), ByVal j As JetSql)
            Dim from = j.FromTables()
            dup = dup.Where(Function(d)
                                Dim tables = Enumerable.Range(0, Names.Length).Where(Function(i) String.Equals(Names(i), d, StringComparison.OrdinalIgnoreCase)).
                                    Select(Function(i) TryCast(Schema.Rows(i)("BaseTableName"), String)).Distinct(StringComparer.OrdinalIgnoreCase).ToList()
                                Return tables.Count > 1 OrElse from.Where(Function(f) String.Equals(f.Key, tables(0), StringComparison.OrdinalIgnoreCase)).Count() > 1
                            End Function).ToList()
            Dim used As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            For i = 0 To Names.Length - 1
                If Not dup.Contains(Names(i), StringComparer.OrdinalIgnoreCase) Then Continue For
                Dim table = TryCast(Schema.Rows(i)("BaseTableName"), String)
                If String.IsNullOrEmpty(table) Then Continue For
                Dim key = table & "." & Names(i)
                Dim k = 0
                used.TryGetValue(key, k)
                used(key) = k + 1
                Dim tables = from.Where(Function(f) String.Equals(f.Key, table, StringComparison.OrdinalIgnoreCase)).ToList()
                If k < tables.Count Then table = tables(k).Value
                Names(i) = table & "." & Names(i)
            Next
        End Sub

        Friend Shared Function JetType(ByVal decl As String) As Type
            Dim u = If(decl, "").ToUpperInvariant()
            If u.IndexOf("("c) > 0 Then u = u.Substring(0, u.IndexOf("("c))
            Select Case u.Trim()
                Case "" : Return Nothing
                Case "INT", "INTEGER", "LONG", "COUNTER" : Return GetType(Integer)
                Case "SMALLINT", "SHORT" : Return GetType(Short)
                Case "TINYINT", "BYTE" : Return GetType(Byte)
                Case "DOUBLE", "FLOAT", "REAL" : Return GetType(Double)
                Case "SINGLE" : Return GetType(Single)
                Case "CURRENCY", "MONEY", "DECIMAL", "NUMERIC" : Return GetType(Decimal)
                Case "YESNO", "BIT", "BOOLEAN", "LOGICAL" : Return GetType(Boolean)
                Case "DATETIME", "DATE", "TIME" : Return GetType(DateTime)
                Case "BLOB", "IMAGE", "OLEOBJECT", "LONGBINARY", "VARBINARY" : Return GetType(Byte())
                Case "GUID" : Return GetType(Guid)
                Case Else : Return GetType(String)
            End Select
        End Function

        Private Shared Function Raw(ByVal r As SqliteDataReader, ByVal i As Integer) As Object
            Try
                Return r.GetValue(i)
            Catch e As FormatException
                Return r.GetString(i)
            End Try
        End Function

        ' A value as the column's Jet type; text that is no date in a date column reads as Null.
        Friend Shared Function ToJet(ByVal v As Object, ByVal t As Type) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If t Is Nothing OrElse t.IsInstanceOfType(v) Then Return v
            Try
                If t Is GetType(DateTime) Then
                    Dim d As DateTime
                    If TypeOf v Is String Then Return If(JetSql.ParseDate(CStr(v), d), CObj(d), DBNull.Value)
                    Return DateTime.FromOADate(Convert.ToDouble(v, CultureInfo.InvariantCulture))
                ElseIf t Is GetType(Boolean) Then
                    Dim b As Boolean
                    If TypeOf v Is String AndAlso Boolean.TryParse(CStr(v), b) Then Return b
                    Return Convert.ToDouble(v, CultureInfo.InvariantCulture) <> 0
                ElseIf t Is GetType(Guid) Then
                    Return If(TypeOf v Is Byte(), New Guid(CType(v, Byte())), New Guid(v.ToString()))
                ElseIf t Is GetType(Byte()) Then
                    Return Text.Encoding.UTF8.GetBytes(v.ToString())
                End If
                Return Convert.ChangeType(v, t, CultureInfo.InvariantCulture)
            Catch e As Exception
                Return DBNull.Value
            End Try
        End Function

        ' An expression has no declared type: whole numbers read as Int32 (Int64 when too large),
        ' ISO text as DateTime.
        Private Function Infer(ByVal i As Integer) As Type
            Dim vals = Rows.Select(Function(r) r(i)).Where(Function(v) Not TypeOf v Is DBNull).ToList()
            Dim t As Type
            If vals.Count = 0 Then
                t = GetType(Object)
            ElseIf vals.All(Function(v) TypeOf v Is Long) Then
                t = If(vals.All(Function(v) CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue), GetType(Integer), GetType(Long))
            ElseIf vals.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Double) Then
                t = GetType(Double)
            ElseIf vals.All(Function(v) TypeOf v Is String AndAlso IsoText.IsMatch(CStr(v))) Then
                t = GetType(DateTime)
            ElseIf vals.All(Function(v) TypeOf v Is Byte()) Then
                t = GetType(Byte())
            Else
                t = GetType(String)
            End If
            For Each r In Rows
                r(i) = If(t Is GetType(String), If(TypeOf r(i) Is DBNull, r(i), Convert.ToString(r(i), CultureInfo.InvariantCulture)), ToJet(r(i), t))
            Next
            Return t
        End Function

        Public Overrides Function Read() As Boolean
            If Pos < Rows.Count Then Pos += 1
            Return Pos < Rows.Count
        End Function

        Public Overrides Function NextResult() As Boolean
            Pos = Rows.Count
            Return False
        End Function

        Public Overrides Sub Close()
            ' Close only sets a flag: CommandBehavior.CloseConnection is not acted on, and the
            ' rows stay readable afterwards, where the real reader closes the connection on
            ' request and rejects reads once closed.
            Closed = True
        End Sub

        Public Overrides Function GetSchemaTable() As DataTable
            Return Schema
        End Function

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return Names.Length
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return Rows.Count > 0
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return Closed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return Affected
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return Names(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Dim i = Array.FindIndex(Names, Function(x) String.Equals(x, name, StringComparison.OrdinalIgnoreCase))
            If i < 0 Then Throw New IndexOutOfRangeException(name)
            Return i
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return Types(ordinal)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            ' This gives the .NET type name, such as Int32 or Object, where the real reader names
            ' the OLE DB type, such as DBTYPE_I4.
            Return Types(ordinal).Name
        End Function

        ''' <summary>
        ''' Before the first Read, or after Read has returned False, Pos is -1 or Rows.Count, so
        ''' this throws ArgumentOutOfRangeException, where the real reader throws
        ''' InvalidOperationException.
        ''' </summary>
        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return Rows(Pos)(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Dim n = Math.Min(values.Length, Names.Length)
            Array.Copy(Rows(Pos), values, n)
            Return n
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return TypeOf GetValue(ordinal) Is DBNull
        End Function

        ''' <summary>
        ''' These typed getters convert with Visual Basic conversions rather than casting, so
        ''' GetInt32 on a Double 2.5 gives 2 here, whereas the real reader throws
        ''' InvalidCastException when the stored type differs.
        ''' </summary>
        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return CBool(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return CByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Dim b = CType(GetValue(ordinal), Byte())
            If buffer Is Nothing Then Return b.Length
            Dim n = CInt(Math.Max(0, Math.Min(length, b.Length - dataOffset)))
            Array.Copy(b, dataOffset, buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return CChar(GetString(ordinal))
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Dim s = GetString(ordinal)
            If buffer Is Nothing Then Return s.Length
            Dim n = CInt(Math.Max(0, Math.Min(length, s.Length - dataOffset)))
            s.CopyTo(CInt(dataOffset), buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return CDate(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return CDec(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return CDbl(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return CSng(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return CType(GetValue(ordinal), Guid)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return CShort(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return CInt(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return CLng(GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return CStr(GetValue(ordinal))
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

    End Class

End Namespace
