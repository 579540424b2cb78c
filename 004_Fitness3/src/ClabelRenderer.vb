' Labels chart values by matching each rounded data value against the Code column of a list loaded
' once in the constructor, returning that row's Description.
Option Strict Off
Option Explicit On 
Imports Infragistics.UltraChart.Resources
Imports Fitness3.CListItem
Public Class CLabelRenderer

    Implements IRenderLabel
    Private DsList As CADORecordset
    Public Function ToString(ByVal context As System.Collections.Hashtable) As String Implements IRenderLabel.ToString

        ' Render your label value as a string here.
        Dim value As Double = CDbl(context("DATA_VALUE"))

        ' Rounding to five places lets a value like 3.0000000001 equal code 3.
        value = System.Math.Round(value, 5)
        DsList.MoveFirst()

        ' Scans from the first row on every call, so a value with no matching code ends at EOF and
        ' gets no label.
        While DsList.EOF = False AndAlso value <> DsList.Fields("Code").value
            DsList.MoveNext()
        End While

        If DsList.EOF Then
            Return Nothing
        End If

        Return DsList.Fields("Description").value
    End Function

    Sub New(ByVal LCode As Short)
        Dim SQL As String

        DsList = New CADORecordset

        SQL = "Select Code, Description, ListOrder from ListCode where ListCode = " & LCode.ToString & " order by ListOrder"
        DsList.Open(SQL, DB)
    End Sub
End Class
