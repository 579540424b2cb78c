' Turns query results into a cursor-style recordset: Open fills a DataTable through an
' OleDbDataAdapter, and a Row index moved by the Move methods and SetRow picks the current row,
' with EOF and BOF reporting when it leaves the rows. Fields copies one column of the current row
' into a CFields. Insert, Update and Delete write back through the adapter kept by the last Open
' or Exists, so one of those must run first. When GetReg("SQLServer", "False") returns "True",
' Open rewrites the query with ConvertToSQL first.
Imports System.Data.OleDb

Public Class CADORecordset

    Dim Ds As New DataTable
    Dim SQLQ As String
    Dim Connection As OleDbConnection
    Dim DA As OleDbDataAdapter
    Dim Row As Integer

    Public ReadOnly Property EOF() As Boolean
        Get
            ' With an empty result, Row 0 already counts as EOF after Open, so a While Not EOF
            ' loop does nothing.
            If Row >= Ds.Rows.Count Then EOF = True Else EOF = False
        End Get
    End Property

    Public ReadOnly Property BOF() As Boolean
        Get
            ' Row drops below 0 only through MovePrevious from the first row or MoveLast on an
            ' empty table, where Count 0 gives -1.
            If Row < 0 Then BOF = True Else BOF = False
        End Get
    End Property

    Public ReadOnly Property RowValue() As Integer
        Get
            RowValue = Row
        End Get
    End Property

    Public ReadOnly Property RecordCount() As Integer
        Get
            RecordCount = Ds.Rows.Count
        End Get
    End Property

    Public Property DTable() As DataTable
        Get
            DTable = Ds
        End Get
        Set(ByVal Value As DataTable)
            Ds = Value
        End Set
    End Property

    Public Sub SetRow(ByVal i As Long)
        ' An index outside 0 to RecordCount - 1 is ignored and Row stays put; with 3 rows,
        ' SetRow(3) changes nothing.
        If i < 0 Or i > RecordCount - 1 Then Exit Sub
        Row = i
    End Sub

    ''' <summary>
    ''' Order matters: the "= True"/"= False" forms must be replaced before bare True/False, or "=
    ''' True" would become "= -1". This is plain text substitution over the statement, outside
    ''' single-quoted values.
    ''' </summary>
    Function ConvertToSQL(ByVal S As String) As String
        Dim Parts() As String = Split(S, "'")
        ' Splitting on the quote leaves unquoted text at even indexes, and a doubled quote yields
        ' an empty odd part, so parity holds: "A = True AND B = 'True'" gives "A = True AND B = ",
        ' "True", "", and only the first part is rewritten, to "A <> 0 AND B = ".
        For i As Integer = 0 To UBound(Parts) Step 2
            S = Parts(i)
            ' Date literals that CFields.ValueType writes as #...# become single-quoted strings
            ' here.
            S = Replace(S, "#", "'")
            S = Replace(S, "= True", "<> 0")
            S = Replace(S, "= true", "<> 0")
            S = Replace(S, "=True", "<> 0")
            S = Replace(S, "=true", "<> 0")
            S = Replace(S, "=False", "= 0")
            S = Replace(S, "=false", "= 0")
            S = Replace(S, "= False", "= 0")
            S = Replace(S, "= false", "= 0")
            S = Replace(S, "True", "-1")
            S = Replace(S, "true", "-1")
            S = Replace(S, "False", "0")
            S = Replace(S, "false", "0")
            S = Replace(S, "Default ", "[Default] ")
            S = Replace(S, "Default,", "[Default],")
            S = Replace(S, "Union S", "Union All S")
            S = Replace(S, "UCase", "Upper")
            S = Replace(S, "Ucase", "Upper")
            Parts(i) = S
        Next
        ConvertToSQL = Join(Parts, "'")
    End Function

    Sub Open(ByVal SQL As String, ByRef DC As OleDbConnection)
        SQLQ = SQL
        Connection = DC
        ' A missing table only reaches the console and reads as no rows (a product's database may
        ' lack a table another product's has); any other failure also reaches the caller.
        Try
            If GetReg("SQLServer", "False") = "True" Then SQLQ = ConvertToSQL(SQLQ)

            DA = New OleDbDataAdapter(SQLQ, DC)
            ' Reset drops both rows and columns from an earlier fill.
            Ds.Reset()
            ' If the swallowed error fires, Ds stays reset with no columns, so RecordCount is 0
            ' and EOF is true.
            DA.Fill(Ds)
        Catch ex As OleDbException When ex.ErrorCode = -2147217865
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            Throw
        End Try
        Row = 0
    End Sub

    Sub Open(ByVal SQL As String, ByRef DC As OleDbConnection, ByRef Trans As OleDbTransaction)
        SQLQ = SQL
        Connection = DC
        Try
            If GetReg("SQLServer", "False") = "True" Then SQLQ = ConvertToSQL(SQLQ)

            ' The transaction goes on the select command because OleDb will not run a command
            ' without it while its connection has a pending transaction.
            DA = New OleDbDataAdapter
            DA.SelectCommand = New OleDbCommand(SQLQ)
            DA.SelectCommand.Connection = DC
            DA.SelectCommand.Transaction = Trans
            Ds.Reset()
            DA.Fill(Ds)
        Catch ex As OleDbException When ex.ErrorCode = -2147217865
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            Throw
        End Try
        Row = 0
    End Sub

    Sub MoveNext()
        Row = Row + 1
    End Sub

    Sub MovePrevious()
        Row = Row - 1
    End Sub

    Sub MoveFirst()
        Row = 0
    End Sub

    Sub MoveLast()
        Row = Ds.Rows.Count - 1
    End Sub

    Sub Close()
        Ds.Reset()
    End Sub

    ''' <summary>
    ''' Errors such as reading past the last row are only logged; the caller then gets a CFields
    ''' whose unset members stay Nothing.
    ''' </summary>
    Function Fields(ByVal Col As Integer) As CFields
        Fields = New CFields
        Try
            Fields.Value = Ds.Rows(Row).Item(Col)
            Fields.Name = Ds.Columns(Col).ColumnName
            Fields.FieldType = Ds.Columns(Col).DataType
            Fields.AllowDBNull = Ds.Columns(Col).AllowDBNull
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function

    Function Fields(ByVal ColName As String) As Object
        Fields = New CFields
        Try
            Fields.Value = Ds.Rows(Row).Item(ColName)
            Fields.Name = Ds.Columns(ColName).ColumnName
            Fields.FieldType = Ds.Columns(ColName).DataType
            Fields.AllowDBNull = Ds.Columns(ColName).AllowDBNull

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function

    Function Fields() As CFields
        Fields = New CFields
        Try
            Fields.Count = Ds.Columns.Count
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function

    Sub Requery()
        ' Reopens without any transaction, using the stored text, which is already converted if
        ' ConvertToSQL ran.
        Open(SQLQ, Connection)
    End Sub

    Function NewRow() As DataRow
        NewRow = Ds.NewRow
    End Function

    Sub Insert(ByRef DsRow As DataRow, ByVal TName As String)
        Try
            ' A new adapter comes with every Open; the builder, attached to DA with bracket
            ' quoting, generates the command from the select query when Update runs.
            If DA.InsertCommand Is Nothing Then
                Dim cmdbh As OleDbCommandBuilder = New OleDbCommandBuilder(DA)
                cmdbh.QuotePrefix = "["
                cmdbh.QuoteSuffix = "]"
                cmdbh.RefreshSchema()
                cmdbh.GetInsertCommand()
            End If
            Ds.Rows.Add(DsRow)
            ' Update sends every pending change in Ds, not only this row; DsRow must come from
            ' NewRow so its columns match.
            DA.Update(Ds)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            ' Taking the added row back out keeps a later Update from sending it again.
            If DsRow IsNot Nothing AndAlso DsRow.Table Is Ds AndAlso DsRow.RowState = DataRowState.Added Then Ds.Rows.Remove(DsRow)
            Throw
        End Try
    End Sub

    Sub Update(ByRef Dsrow As DataRow, ByVal TName As String)
        Try
            If DA.UpdateCommand Is Nothing Then
                Dim cmdbh As OleDbCommandBuilder = New OleDbCommandBuilder(DA)
                cmdbh.QuotePrefix = "["
                cmdbh.QuoteSuffix = "]"
                cmdbh.RefreshSchema()
                cmdbh.GetUpdateCommand()
            End If
            DA.Update(Ds)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            Throw
        End Try
    End Sub

    Function GetRow() As DataRow
        GetRow = Ds.Rows(Row)
    End Function

    Sub Delete()
        If DA.DeleteCommand Is Nothing Then
            Dim cmdbh As OleDbCommandBuilder = New OleDbCommandBuilder(DA)
            cmdbh.QuotePrefix = "["
            cmdbh.QuoteSuffix = "]"
            cmdbh.RefreshSchema()
            cmdbh.GetDeleteCommand()
        End If
        Try
            Ds.Rows(Row).Delete()
            ' A sent delete removes the row from Ds, so Row then points at the next row; a failed
            ' one is only logged and leaves the row marked deleted, to be sent again by the next
            ' Update.
            DA.Update(Ds)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Function Find(ByVal S As String) As DataRow
        Dim DsArr As DataRow()
        Try
            ' The filter uses DataTable expression syntax over rows already in memory; only the
            ' first match is returned and Row does not move.
            DsArr = Ds.Select(S)
            If DsArr.Length = 0 Then Return Nothing Else Return DsArr(0)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' True whenever the query runs, even with no rows; the text skips ConvertToSQL, and DA and Ds
    ''' are replaced while Row keeps its old value.
    ''' </summary>
    Function Exists(ByVal SQLQ As String, ByRef DC As OleDbConnection) As Boolean
        Try
            DA = New OleDbDataAdapter(SQLQ, DC)
            Ds.Reset()
            DA.Fill(Ds)
        Catch ex As Exception
            Return False
        End Try
        Exists = True
    End Function

End Class
