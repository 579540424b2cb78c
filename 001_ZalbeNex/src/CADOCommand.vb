Imports System.Data.OleDb

Public Class CADOCommand
    Dim Command As OleDbCommand
    Dim DB As OleDbConnection

    ''' <summary>
    ''' Converts fewer forms than the recordset version: lowercase true/false, Default, Union and
    ''' UCase are left unchanged.
    ''' </summary>
    Function ConvertToSQL(ByVal S As String) As String
        S = Replace(S, "#", "'")
        S = Replace(S, "= True", "<> 0")
        S = Replace(S, "=True", "<> 0")
        S = Replace(S, "=False", "= 0")
        S = Replace(S, "= False", "= 0")
        S = Replace(S, "True", "-1")
        S = Replace(S, "False", "0")
        ConvertToSQL = S
    End Function

    Public Sub Execute(ByVal SQLQ As String)
        Try
            If GetReg("SQLServer", "False") = "True" Then SQLQ = ConvertToSQL(SQLQ)
            ' DB must already be open; errors only reach the console and the caller is not told.
            Command = New OleDbCommand(SQLQ, DB)
            Command.ExecuteNonQuery()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Public Sub Execute(ByVal SQLQ As String, ByRef Tran As OleDbTransaction)
        Try
            If GetReg("SQLServer", "False") = "True" Then SQLQ = ConvertToSQL(SQLQ)
            ' Needed while the connection has a pending transaction.
            Command = New OleDbCommand(SQLQ, DB, Tran)
            Command.ExecuteNonQuery()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Sub New(ByRef D As OleDbConnection)
        DB = D
    End Sub

End Class
