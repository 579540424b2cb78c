''' <summary>
''' The rest of the recordset (linked from 004_Fitness3's CADO.vb): the members 005 calls beyond
''' it - moving to a row by index and the rows as a table, as 001's recordset has them.
''' </summary>
Partial Public Class CADORecordset

    ''' <summary>
    ''' An index outside the rows is ignored and the current row stays.
    ''' </summary>
    Public Sub SetRow(ByVal i As Long)
        If i < 0 Or i > RecordCount - 1 Then Exit Sub
        Row = i
    End Sub

    Public Property DTable() As DataTable
        Get
            Return Ds
        End Get
        Set(ByVal Value As DataTable)
            Ds = Value
        End Set
    End Property

End Class
