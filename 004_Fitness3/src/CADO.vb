' Wraps OLE DB access in an ADO-like interface. CADOCommand runs statements that return no rows,
' CADOParameters collects name/value pairs for stored procedures, and CADORecordset loads results
' into a DataTable that callers walk with an integer row cursor. When GetReg("SQLServer") returns
' "True", both classes pass query text through their own ConvertToSQL before sending it. Most
' failures are caught and written to the console or WriteEvent rather than rethrown, so callers
' see empty or unchanged data instead of an exception. Insert, Update and Delete reuse the adapter
' built by the last Open, so an Open must come first.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic
Public Class CADOCommand

    ''' <summary>
    ''' Holds the most recently built command; each Execute call replaces it.
    ''' </summary>
    Private Command As OleDb.OleDbCommand

    Public Function ConvertToSQL(ByVal S As String) As String
        ' Only text outside single-quoted literals is converted.
        Dim Parts() As String = Split(S, "'")
        For I As Integer = 0 To UBound(Parts) Step 2
            S = Parts(I)

            S = Replace(S, "#", "'")
            ' The comparison forms must be replaced before bare True and False; otherwise "= True"
            ' would become "= -1" rather than "<> 0".
            S = Replace(S, "= True", "<> 0")
            S = Replace(S, "=True", "<> 0")
            S = Replace(S, "=False", "= 0")
            S = Replace(S, "= False", "= 0")
            S = Replace(S, "True", "-1")
            S = Replace(S, "False", "0")

            Parts(I) = S
        Next
        Return Join(Parts, "'")

    End Function


    Public Sub Execute(ByVal SQLQ As String)

        Try
            ' The conversion runs before the command is built, so any error message logged below
            ' shows the rewritten text.
            If GetReg("SQLServer", "False") = "True" Then SQLQ = ConvertToSQL(SQLQ)


            Command = New OleDb.OleDbCommand(SQLQ, DB)
            Command.ExecuteNonQuery()
        Catch e As Exception
            ' For this one memory-access message, the code sets ClientHistoryFix and reopens the
            ' shared connection without logging. The statement is not retried.
            If e.Message = "Attempted to read or write protected memory. This is often an indication that other memory is corrupt." Then
                SetReg("ClientHistoryFix", "True")
                DB.Close()
                DB.Open()
            Else
                Console.WriteLine(e.Message)
                WriteEvent("CADOCommand.Execute: " & e.Message & " SQL: " & SQLQ)
                If DebugFlag Then MsgBox(e.Message)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' This overload enlists the command in the caller's transaction. It logs every failure and has
    ''' no reconnect case.
    ''' </summary>
    Public Sub Execute(ByVal SQLQ As String, ByRef Tran As OleDb.OleDbTransaction)

        Try
            If GetReg("SQLServer", "False") = "True" Then SQLQ = ConvertToSQL(SQLQ)


            Command = New OleDb.OleDbCommand(SQLQ, DB, Tran)
            Command.ExecuteNonQuery()
        Catch e As Exception
            Console.WriteLine(e.Message)
            WriteEvent("CADOCommand.Execute: " & e.Message & " SQL: " & SQLQ)
            If DebugFlag Then MsgBox(e.Message)
        End Try

    End Sub

End Class

Public Class CADOParameter

    Public Name As String
    Public Value As Object

    Public Sub New(ByVal N As String, ByVal V As Object)
        Name = N
        Value = V
    End Sub

End Class

''' <summary>
''' Parameters keep the order of their Add calls, and OpenStoredProc passes them to the command in
''' that order.
''' </summary>
Public Class CADOParameters
    Inherits System.Collections.CollectionBase

    Public Sub Add(ByVal Name As String, ByVal Value As Object)

        Dim O As New CADOParameter(Name, Value)

        List.Add(O)

    End Sub

End Class


Public Class CADORecordset
    ''' <summary>
    ''' Zero-based cursor into Ds. The move methods do not bound it, so it can reach -1 or
    ''' Rows.Count, and EOF and BOF report those positions.
    ''' </summary>
    Private Row As Integer
    Private Ds As New DataTable
    Private SQLQ As String
    Private Connection As OleDb.OleDbConnection
    Private DA As OleDb.OleDbDataAdapter


    Public ReadOnly Property DataTable() As DataTable
        Get
            Return Ds
        End Get
    End Property


    ''' <summary>
    ''' On an empty table Row 0 is already past the end, so EOF is True straight after Open.
    ''' </summary>
    Public ReadOnly Property EOF() As Boolean

        Get

            If Row >= Ds.Rows.Count Then
                EOF = True
            Else
                EOF = False
            End If

        End Get

    End Property


    Public ReadOnly Property BOF() As Boolean

        Get

            If Row < 0 Then
                BOF = True
            Else
                BOF = False
            End If

        End Get

    End Property

    ''' <summary>
    ''' Set converts the Long to the Integer field, so a value outside Integer range throws an
    ''' OverflowException.
    ''' </summary>
    Public Property RowValue() As Long

        Get

            RowValue = CInt(Row)

        End Get

        Set(ByVal Value As Long)

            Row = Value

        End Set

    End Property


    Public ReadOnly Property RecordCount() As Integer

        Get
            Return Ds.Rows.Count
        End Get

    End Property


    ''' <summary>
    ''' Extends CADOCommand's rewrite with lowercase true and false, brackets around Default, and
    ''' UCase changed to Upper. It also turns "Union S" into "Union All S", so "Union Select"
    ''' becomes "Union All Select" and duplicate rows are kept. As in CADOCommand, quoted literals
    ''' are left untouched.
    ''' </summary>
    Public Function ConvertToSQL(ByVal S As String) As String
        ' Only text outside single-quoted literals is converted.
        Dim Parts() As String = Split(S, "'")
        For I As Integer = 0 To UBound(Parts) Step 2
            S = Parts(I)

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
            Parts(I) = S
        Next
        Return Join(Parts, "'")

    End Function


    Public Sub OpenStoredProc(ByVal StoredName As String, ByRef DC As OleDb.OleDbConnection, ByRef ADOParameters As CADOParameters)


        Dim Command As New OleDb.OleDbCommand
        Dim O As CADOParameter

        ' SQLQ holds the procedure name here, and that name is what the error log and a later
        ' Requery use.
        SQLQ = StoredName
        Connection = DC

        Try

            DA = New OleDb.OleDbDataAdapter

            Command.CommandType = CommandType.StoredProcedure
            Command.CommandText = StoredName
            For Each O In ADOParameters
                Command.Parameters.AddWithValue(O.Name, O.Value)
            Next
            Command.Connection = DC

            DA.SelectCommand = Command

            ' Ds is not cleared first, so calling this on a loaded recordset adds the new rows
            ' after the existing ones.
            DA.Fill(Ds)

        Catch e As Exception
            Console.WriteLine(e.Message)
            WriteEvent("CADORecordset - " & SQLQ & " Open: " & e.Message)
            If DebugFlag Then MsgBox(e.Message)

        End Try

        ' The cursor resets even when the fill failed, leaving Row 0 on an empty table.
        Row = 0

    End Sub

    Public Sub Open(ByVal SQL As String, ByRef DC As OleDb.OleDbConnection)
        Dim Start As Date

        ' Start is only needed, and only set, when the timing statistics below are collected.
        If DebugFlag Then Start = Now

        SQLQ = SQL
        Connection = DC

        Try
            If GetReg("SQLServer", "False") = "True" Then SQLQ = ConvertToSQL(SQLQ)
            DA = New OleDb.OleDbDataAdapter(SQLQ, DC)
            ' Clear removes rows but keeps the columns, whereas the transaction overload's Reset
            ' drops the schema too.
            Ds.Clear()
            DA.Fill(Ds)
        Catch e As Exception
            Console.WriteLine(e.Message)
            WriteEvent("CADORecordset.Open: " & e.Message & " SQL = " & SQLQ)
            If DebugFlag Then MsgBox(e.Message)
        End Try

        Row = 0

        If DebugFlag Then
            Dim Time As Date = Now()
            Dim Ela As TimeSpan = Time.Subtract(Start)
            Dim TimeDbl As Double = Ela.TotalMilliseconds
            DebugTotalTime = DebugTotalTime + TimeDbl
            DebugQueryCount = DebugQueryCount + 1
            If TimeDbl > DebugMaxTime Then DebugMaxTime = TimeDbl
            ' A minimum of 0 counts as unset, so runs of 5 ms then 3 ms leave DebugMinTime at 5
            ' and then 3.
            If TimeDbl < DebugMinTime Or DebugMinTime = 0 Then DebugMinTime = TimeDbl
        End If

    End Sub

    ''' <summary>
    ''' Same as Open(SQL, DC) except that the select command joins Trans and Ds is fully reset
    ''' before filling.
    ''' </summary>
    Public Sub Open(ByVal SQL As String, ByRef DC As OleDb.OleDbConnection, ByRef Trans As OleDb.OleDbTransaction)
        Dim Start As Date

        If DebugFlag Then Start = Now

        SQLQ = SQL
        Connection = DC

        Try
            If GetReg("SQLServer", "False") = "True" Then SQLQ = ConvertToSQL(SQLQ)
            DA = New OleDb.OleDbDataAdapter
            DA.SelectCommand = New OleDb.OleDbCommand(SQLQ)
            DA.SelectCommand.Connection = DC
            DA.SelectCommand.Transaction = Trans

            Ds.Reset()

            DA.Fill(Ds)

        Catch e As Exception
            Console.WriteLine(e.Message)
            WriteEvent("CADORecorset.Open: " & e.Message & " SQL: " & SQLQ)
            If DebugFlag Then MsgBox(e.Message)

        End Try

        Row = 0

        If DebugFlag Then
            Dim Time As Date = Now()
            Dim Ela As TimeSpan = Time.Subtract(Start)
            Dim TimeDbl As Double = Ela.TotalMilliseconds
            DebugTotalTime = DebugTotalTime + TimeDbl
            DebugQueryCount = DebugQueryCount + 1
            If TimeDbl > DebugMaxTime Then DebugMaxTime = TimeDbl
            If TimeDbl < DebugMinTime Or DebugMinTime = 0 Then DebugMinTime = TimeDbl
        End If

    End Sub

    ''' <summary>
    ''' Loads Ds from an XML file. The cursor is not reset, and an error is always shown in a
    ''' message box.
    ''' </summary>
    Public Sub Open(ByVal F As String)

        Try

            Ds.ReadXml(F)

        Catch e As Exception

            Console.WriteLine(e.Message)
            MsgBox(e.Message)

        End Try

    End Sub

    Public Sub MoveNext()
        Row = Row + 1
    End Sub

    Public Sub MovePrevious()
        Row = Row - 1
    End Sub

    Public Sub MoveFirst()
        Row = 0
    End Sub


    ''' <summary>
    ''' On an empty table this sets Row to -1, so BOF becomes True.
    ''' </summary>
    Public Sub MoveLast()
        Row = Ds.Rows.Count - 1
    End Sub


    ''' <summary>
    ''' Reset drops rows and columns. The adapter and SQLQ are kept, which Requery relies on.
    ''' </summary>
    Public Sub Close()
        Ds.Reset()
    End Sub


    Public Function Fields(ByVal Col As Integer) As CFields

        Dim Result As New CFields

        Try
            ' If Row is outside the table or Col is out of range, the exception is caught and the
            ' CFields comes back with its default values.
            Result.Value = Ds.Rows(Row).Item(Col)
            Result.Name = Ds.Columns(Col).ColumnName
            Result.FieldType = Ds.Columns(Col).DataType
            Result.AllowDBNull = Ds.Columns(Col).AllowDBNull
            Result.MaxLength = Ds.Columns(Col).MaxLength
        Catch e As Exception
            Console.WriteLine(e.Message)
        End Try

        Return Result

    End Function


    ''' <summary>
    ''' Default member: Rs("Name") is Rs.Fields("Name").
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal ColName As String) As Object
        Get
            ' Returns the CFields object rather than the raw value, so callers read its Value.
            Return Fields(ColName)
        End Get
    End Property

    ''' <summary>
    ''' Unlike the index overload, this one does not fill in MaxLength.
    ''' </summary>
    Public Function Fields(ByVal ColName As String) As Object

        Dim Result As New CFields

        Try
            Result.Value = Ds.Rows(Row).Item(ColName)
            Result.Name = Ds.Columns(ColName).ColumnName
            Result.FieldType = Ds.Columns(ColName).DataType
            Result.AllowDBNull = Ds.Columns(ColName).AllowDBNull

        Catch e As Exception
            Console.WriteLine(e.Message)
        End Try

        Return Result


    End Function


    Public Function Fields() As CFields

        Dim Result As New CFields

        ' Instead of a single column, this gives the field set: the column count plus a link back
        ' to this recordset.
        Result.Recordset = Me
        Try
            Result.Count = CType(Ds.Columns.Count, Int16)
        Catch e As Exception
            Console.WriteLine(e.Message)
        End Try

        Return Result

    End Function


    Public Sub Requery()

        Close()
        ' SQLQ may already hold converted text, and Open converts it again when the SQLServer
        ' setting is on.
        Open(SQLQ, Connection)

    End Sub


    ''' <summary>
    ''' The row takes Ds's schema but is not added to the table until Insert adds it.
    ''' </summary>
    Public Function NewRow() As DataRow

        Return Ds.NewRow()

    End Function


    Public Sub Insert(ByRef DsRow As DataRow, ByVal TName As String)
        Dim Builder As OleDb.OleDbCommandBuilder

        Try

            ' The command builder is created only when no insert command is set yet. Bracket
            ' quoting lets column names that are keywords work. It derives the statement from the
            ' adapter's select command, so an Open must have run first.
            If DA.InsertCommand Is Nothing Then
                Builder = New OleDb.OleDbCommandBuilder(DA)
                Builder.QuotePrefix = "["
                Builder.QuoteSuffix = "]"
                Builder.RefreshSchema()

                Builder.GetInsertCommand()
            End If

            Ds.Rows.Add(DsRow)
            ' Update sends every pending change in Ds, not only the new row, so earlier unsaved
            ' edits go out too.
            DA.Update(Ds)

        Catch e As Exception

            Console.WriteLine(e.Message)
            WriteEvent("CADORecordset.Insert: " & e.Message)
            If DebugFlag Then MsgBox(e.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Callers edit the row from GetRow, or another row of Ds, before calling this, and all
    ''' modified rows are written.
    ''' </summary>
    Public Sub Update(ByRef Dsrow As DataRow, ByVal TName As String)
        Dim Builder As OleDb.OleDbCommandBuilder

        Try

            If DA.UpdateCommand Is Nothing Then
                Builder = New OleDb.OleDbCommandBuilder(DA)
                Builder.QuotePrefix = "["
                Builder.QuoteSuffix = "]"
                Builder.RefreshSchema()
                Builder.GetUpdateCommand()
            End If

            DA.Update(Ds)

        Catch e As Exception

            Console.WriteLine(e.Message)
            WriteEvent("CADORecordset.Update: " & e.Message)
            If DebugFlag Then MsgBox(e.Message)

        End Try

    End Sub


    Public Function GetRow() As DataRow

        ' This is outside any Try, so a cursor at EOF or BOF throws to the caller.
        Return Ds.Rows(Row)

    End Function


    Public Sub Delete()

        Dim Builder As OleDb.OleDbCommandBuilder

        ' The builder setup sits outside the Try, so its exceptions, or one from a missing
        ' adapter, reach the caller.
        If DA.DeleteCommand Is Nothing Then
            Builder = New OleDb.OleDbCommandBuilder(DA)
            Builder.QuotePrefix = "["
            Builder.QuoteSuffix = "]"
            Builder.RefreshSchema()
            Builder.GetDeleteCommand()
        End If

        Try

            Ds.Rows(Row).Delete()
            ' After a successful Update the deleted row leaves Rows, so Row now points at the row
            ' that followed it, or at EOF if it was last.
            DA.Update(Ds)

        Catch e As Exception

            Console.WriteLine(e.Message)
            WriteEvent("CADORecordset.Delete: " & e.Message)
            If DebugFlag Then MsgBox(e.Message)

        End Try


    End Sub


    ''' <summary>
    ''' S is a DataTable.Select filter over the loaded rows, not SQL sent to the database. Only the
    ''' first match is returned.
    ''' </summary>
    Public Function Find(ByVal S As String) As DataRow

        Dim DR() As DataRow

        Try

            DR = Ds.Select(S)

            If DR.Length = 0 Then
                Return Nothing
            Else
                Return DR(0)
            End If

        Catch e As Exception

            Console.WriteLine(e.Message)
            WriteEvent("CADORecordset.Find: " & e.Message)
            If DebugFlag Then MsgBox(e.Message)
            Return Nothing

        End Try

    End Function


    Private Function RowEqual(ByRef D As DataRow) As Boolean

        Dim R As Short

        For R = 0 To CType(Ds.Columns.Count - 1, Int16)
            ' Two nulls count as equal, and a null against a value counts as different. Other
            ' values use late-bound <>, since Option Strict is off.
            If IsDBNull(D.Item(R)) And IsDBNull(Ds.Rows(Row).Item(R)) Then
                ' do nothing
            ElseIf IsDBNull(D.Item(R)) OrElse IsDBNull(Ds.Rows(Row).Item(R)) OrElse D.Item(R) <> Ds.Rows(Row).Item(R) Then
                Return False
            End If
        Next R

        Return True

    End Function


    ''' <summary>
    ''' Moves the cursor to the first row whose values equal those of the first match. If no row
    ''' matches, Row is left unchanged.
    ''' </summary>
    Public Sub FindandMove(ByVal S As String)

        Dim R As DataRow()

        Try

            R = Ds.Select(S)

            If R.Length = 0 Then Exit Sub

            Row = 0
            While Not RowEqual(R(0))
                Row = Row + 1
            End While

        Catch e As Exception

            Console.WriteLine(e.Message)
            WriteEvent("CADORecordset.Find: " & e.Message)
            If DebugFlag Then MsgBox(e.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Returns True whenever the fill finishes without an exception, even with zero rows. It
    ''' replaces the recordset's adapter and data but does not reset Row or apply ConvertToSQL.
    ''' </summary>
    Public Function Exists(ByVal SQLQ As String, ByRef DC As OleDb.OleDbConnection) As Boolean

        Dim Found As Boolean

        Try
            DA = New OleDb.OleDbDataAdapter(SQLQ, DC)

            Ds.Reset()

            DA.Fill(Ds)
        Catch e As Exception
            Found = False
            Return Found
        End Try

        Found = True
        Return Found

    End Function

    Public Sub Clear()

        ' Removes rows only. Columns and the adapter remain, so Open can refill the table.
        Ds.Clear()

    End Sub


End Class
