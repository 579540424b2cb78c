' Loads every row of the Items table, ordered by name, into this collection as CItem objects when
' it is constructed. It then keeps the in-memory list and the table in step for lookups, new ids
' and deletions.
Imports VB = Microsoft.VisualBasic

Public Class CItems
    Inherits CollectionBase
    Public Sub New()
        MyBase.New()
        GetItems()
    End Sub
    Private Sub GetItems()
        Dim RS As New CADORecordset
        Dim SQL As String
        Dim Item As CItem
        SQL = ("Select ItemId, Name, CalendarColor, ItemCode, AttendanceCode, SalesTax, ")
        SQL = SQL & (" Duration, CancelFee, MaxSize, MinSize, SalesTaxType, VisibleFlag from Items order by Name")
        RS.Open(SQL, DB)

        Do Until RS.EOF
            Item = New CItem(RS)
            List.Add(Item)
            RS.MoveNext()
        Loop
        RS.Close()
    End Sub
    ''' <summary>
    ''' Linear search by ItemId; returns Nothing when no item matches.
    ''' </summary>
    Function GetItem(ByVal Id As Long) As CItem
        Dim I As Integer
        For I = 0 To List.Count - 1
            If List.Item(I).ItemId = Id Then
                GetItem = List.Item(I)
                Exit Function
            End If
        Next I
        GetItem = Nothing
    End Function

    Public Function GetItemFromList(ByVal i As Long) As CItem
        GetItemFromList = List.Item(i)
    End Function
    Public Function AddItem() As CItem
        Dim RS As New CADORecordset
        Dim SQL As String
        Dim NewItem As CItem
        Dim NewId As Long
        ' The new id is one more than the largest stored ItemId, or 1 when the table is empty and
        ' Max returns null; for example, a maximum of 17 gives 18.
        SQL = "Select Max(ItemId) from Items"
        RS.Open(SQL, DB)
        If IsDBNull(RS.Fields(0).Value) Then NewId = 1 Else NewId = RS.Fields(0).Value + 1
        RS.Close()
        NewItem = New CItem(NewId)
        List.Add(NewItem)
        AddItem = NewItem
    End Function
    Public Sub DeleteItem(ByVal Id As Long)
        Dim I As Integer
        For I = 0 To List.Count - 1
            If List.Item(I).ItemId = Id Then
                ' The database row is deleted before the list entry is removed; an id not in the
                ' list leaves both untouched.
                DC.Execute("Delete From Items Where ItemId = " & List.Item(I).ItemId)
                List.RemoveAt(I)
                Exit Sub
            End If
        Next I
    End Sub

End Class
