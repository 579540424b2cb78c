''' <summary>
''' Holds clients in the list it inherits and finds them by id or by position. GetAllClients appends
''' one client per row of the Client table, sorted by name. It does not clear the list first, so a
''' second call adds every client again.
''' </summary>
Public Class CClients
    Inherits CollectionBase
    Public Function GetClientFromId(ByVal Id As Long) As CClient
        Dim C As CClient
        ' A linear scan that returns the first match, so with duplicate ids the earliest entry
        ' wins. It returns Nothing when no client matches.
        For Each C In List
            If C.ClientId = Id Then
                Return C
            End If
        Next
        Return Nothing
    End Function
    Public Function GetClient(ByVal idx As Long) As CClient
        Try
            ' Any failure, such as an index outside 0 to Count - 1, is caught and gives Nothing.
            Return CType(List(idx), CClient)
        Catch
            Return Nothing
        End Try
    End Function
    Public Sub GetAllClients()
        Dim C As CClient
        Dim Rs As New CADORecordset
        Dim Sql As String
        Sql = "Select ClientId, [Name] from Client "
        If Not Security.Demo Then
            ' Outside demo mode, clients with ClientId 1 or lower are left out.
            Sql &= "where ClientId > 1 "
        End If
        Sql &= "order by [Name]"
        Rs.Open(Sql, DB)
        While Not Rs.EOF
            C = New CClient
            C.SetClient(Rs.Fields(0).Value, Rs.Fields(1).Value)
            List.Add(C)
            Rs.MoveNext()
        End While
        Rs.Close()
    End Sub
    Public Sub Add(ByRef C As CClient)
        If Not List.Contains(C) Then
            List.Add(C)
        End If
    End Sub
    Public Function Contains(ByVal ClientId As Long) As Boolean
        Dim i As Integer = 0
        For i = 0 To List.Count - 1
            If ClientId = List(i).ClientId Then Return True
        Next
        Return False
    End Function
    Public Sub Remove(ByRef C As CClient)
        Dim i As Integer = 0
        For i = 0 To List.Count - 1
            ' A match needs the same client id and the same start and end dates, so the same
            ' client with another date range stays. Only the first match is removed.
            If C.ClientId = List(i).ClientId And C.AppEndDate = List(i).appenddate And C.AppStartDate = List(i).AppStartDate Then
                RemoveAt(i)
                Exit Sub
            End If
        Next
    End Sub
End Class
