' Records and lists client history entries in the ClientHistory table over the shared DB
' connection. Add inserts one entry stamped with the current Windows login and the Office setting.
' It assigns the Id itself when the SQLServer setting is on and leaves Id out of the insert
' otherwise. GetList reads entries in a date range, optionally narrowed by user and office, newest
' first, and writes each as one line into a ListBox.
Option Strict Off
Option Explicit On
Imports System.Globalization
Public Class CAudit

    Public Sub Add(ByVal ClientId As Long, ByVal S As String)

        Dim D As Long
        Dim Query As String
        Dim DsCounter As CADORecordset
        Dim Cmd As New OleDb.OleDbCommand

        Dim LoginName As String = System.Security.Principal.WindowsIdentity.GetCurrent.Name

        ' An empty login name is stored as a single space.
        If LoginName = "" Then LoginName = " "

        If GetReg("SQLServer", "False") = "True" Then

            Query = "Select Max(Id) from ClientHistory"

            DsCounter = New CADORecordset

            DsCounter.Open(Query, DB)

            ' The Id is computed as Max(Id) plus one: a maximum of 41 gives 42, and an empty
            ' table, where Max returns null, gives 1.
            If IsDBNull(DsCounter.Fields(0).Value) Then
                D = 1
            Else
                D = DsCounter.Fields(0).Value + 1
            End If

            Query = "Insert into ClientHistory (Id, CreateDate, Description, UserId, Office_Code, ClientId "
            ' The placeholders are positional, so the parameters must be added in the same order
            ' as the column list.
            Query = Query & ") Values (?, ?, ?, ?, ?, ?)"
            Cmd.Parameters.Add("Id", OleDb.OleDbType.BigInt).Value = D
            Cmd.Parameters.Add("CreateDate", OleDb.OleDbType.Date).Value = Now
            Cmd.Parameters.Add("Description", OleDb.OleDbType.VarWChar).Value = S
            Cmd.Parameters.Add("UserId", OleDb.OleDbType.VarWChar).Value = LoginName
            Cmd.Parameters.Add("Office_Code", OleDb.OleDbType.VarWChar).Value = GetReg("Office", "")
            Cmd.Parameters.Add("ClientId", OleDb.OleDbType.BigInt).Value = ClientId

        Else

            Query = "Insert into ClientHistory (CreateDate, Description, UserId, Office_Code, ClientId) Values (?, ?, ?, ?, ?)"
            ' This branch stores only the date, while the SQLServer branch stores the current date
            ' and time.
            Cmd.Parameters.Add("CreateDate", OleDb.OleDbType.Date).Value = Date.Today
            Cmd.Parameters.Add("Description", OleDb.OleDbType.VarWChar).Value = S
            Cmd.Parameters.Add("UserId", OleDb.OleDbType.VarWChar).Value = LoginName
            Cmd.Parameters.Add("Office_Code", OleDb.OleDbType.VarWChar).Value = GetReg("Office", "")
            Cmd.Parameters.Add("ClientId", OleDb.OleDbType.Integer).Value = ClientId

        End If

        Try
            Cmd.CommandText = Query
            Cmd.Connection = DB
            Cmd.ExecuteNonQuery()
        Catch e As Exception
            ' The handling matches CADOCommand.Execute: it flags ClientHistoryFix and reopens the
            ' connection, and the entry is not retried.
            If e.Message = "Attempted to read or write protected memory. This is often an indication that other memory is corrupt." Then
                SetReg("ClientHistoryFix", "True")
                DB.Close()
                DB.Open()
            Else
                Console.WriteLine(e.Message)
                WriteEvent("CAudit.Add: " & e.Message & " SQL: " & Query)
                If DebugFlag Then MsgBox(e.Message)
            End If
        End Try


    End Sub


    Public Sub GetList(ByRef LB As ListBox, ByVal StartDate As String, ByVal EndDate As String, Optional ByVal UserId As String = "", Optional ByVal Office As String = "")
        Dim Ds As New DataTable
        Dim Cmd As New OleDb.OleDbCommand
        Dim DA As OleDb.OleDbDataAdapter
        Dim S As String

        LB.Items.Clear()

        S = "Select UserId, CreateDate, Description from ClientHistory where CreateDate >= ? and CreateDate <= ? "
        ' Optional clauses and their parameters are appended in the same order, so the
        ' placeholders and values stay aligned.
        If Not (UserId = "") Then S = S & "and UserId = ? "
        If Not (Office = "") Then S = S & "and Office_Code = ? "
        S = S & " order by CreateDate DESC "

        Try
            Cmd.Parameters.Add("StartDate", OleDb.OleDbType.Date).Value = Date.Parse(StartDate, CultureInfo.InvariantCulture).Date
            ' Extending the end date to 23:59:59 includes entries from later in that final day.
            Cmd.Parameters.Add("EndDate", OleDb.OleDbType.Date).Value = Date.Parse(EndDate, CultureInfo.InvariantCulture).Date.Add(New TimeSpan(23, 59, 59))
            If Not (UserId = "") Then Cmd.Parameters.Add("UserId", OleDb.OleDbType.VarWChar).Value = UserId.Trim
            If Not (Office = "") Then Cmd.Parameters.Add("Office", OleDb.OleDbType.VarWChar).Value = Office.Trim
            Cmd.CommandText = S
            Cmd.Connection = DB
            DA = New OleDb.OleDbDataAdapter(Cmd)
            DA.Fill(Ds)
        Catch e As Exception
            Console.WriteLine(e.Message)
            WriteEvent("CAudit.GetList: " & e.Message & " SQL = " & S)
            If DebugFlag Then MsgBox(e.Message)
        End Try

        For Each R As DataRow In Ds.Rows
            ' Each line reads "user - created - description".
            LB.Items.Add(R("UserId") & " - " & R("CreateDate") & " - " & R("Description"))
        Next


    End Sub


End Class
