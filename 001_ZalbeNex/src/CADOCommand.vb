Imports System.Data.OleDb

Public Class CADOCommand
    Dim Command As OleDbCommand
    Dim DB As OleDbConnection

    ''' <summary>
    ''' Converts fewer forms than the recordset version: lowercase true/false, Default, Union and
    ''' UCase are left unchanged.
    ''' </summary>
    Function ConvertToSQL(ByVal S As String) As String
        ' Only text outside single-quoted literals is converted.
        Dim Parts() As String = Split(S, "'")
        For I As Integer = 0 To UBound(Parts) Step 2
            Parts(I) = Replace(Parts(I), "#", "'")
            Parts(I) = Replace(Parts(I), "= True", "<> 0")
            Parts(I) = Replace(Parts(I), "=True", "<> 0")
            Parts(I) = Replace(Parts(I), "=False", "= 0")
            Parts(I) = Replace(Parts(I), "= False", "= 0")
            Parts(I) = Replace(Parts(I), "True", "-1")
            Parts(I) = Replace(Parts(I), "False", "0")
        Next
        ConvertToSQL = Join(Parts, "'")
    End Function

    Public Sub Execute(ByVal SQLQ As String)
        Try
            If GetReg("SQLServer", "False") = "True" Then SQLQ = ConvertToSQL(SQLQ)
            ' DB must already be open; errors are written to the console and passed on to the caller,
            ' all but a missing table's: ReplaceTable empties and drops tables the target may lack.
            Command = New OleDbCommand(SQLQ, DB)
            Command.ExecuteNonQuery()
        Catch ex As OleDbException When ex.ErrorCode = -2147217865
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            Throw
        End Try
    End Sub

    Public Sub Execute(ByVal SQLQ As String, ByRef Tran As OleDbTransaction)
        Try
            If GetReg("SQLServer", "False") = "True" Then SQLQ = ConvertToSQL(SQLQ)
            ' Needed while the connection has a pending transaction.
            Command = New OleDbCommand(SQLQ, DB, Tran)
            Command.ExecuteNonQuery()
        Catch ex As OleDbException When ex.ErrorCode = -2147217865
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            Throw
        End Try
    End Sub

    Sub New(ByRef D As OleDbConnection)
        DB = D
    End Sub

End Class
