' Holds one test's id, code and description, shows the description when listed, and reports
' whether TestNorms has any row matching both this id and this code.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class CTestItem

    Public TestId As Long
    Public TestCode As String
    Public Description As String

    Public Sub New(ByVal TId As Long, ByVal TCode As String, ByVal Desc As String)
        TestId = TId
        TestCode = TCode
        Description = Desc
    End Sub

    Public Overrides Function ToString() As String
        Return Description
    End Function

    Public Function HasNorms() As Boolean
        Dim RS As New CADORecordset, qry As String
        qry = "Select TestId from TestNorms where TestId = " & TestId.ToString & " and TestCode = '"
        ' Doubling single quotes keeps a code such as A'B a valid SQL literal, A''B.
        qry = qry & Replace(TestCode, "'", "''") & "' "
        RS.Open(qry, DB)
        HasNorms = Not RS.EOF
        RS.Close()
    End Function

End Class
