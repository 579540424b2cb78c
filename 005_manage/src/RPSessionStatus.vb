''' <summary>
''' For each client, how many sessions between the report's dates have each attendance status.
''' </summary>
Public Class RPSessionStatus
    Inherits CListReport

    Protected Overrides Function GetRows() As DataTable
        Dim Rows As DataTable = NewTable("Id", GetType(Long), "Client", GetType(String))
        Dim R As DataRow, I As Integer

        Title = "Session Summary " & Period()
        AddColumn("Client", "Client", 1.8!)
        For I = 0 To StatusList.Length - 1
            Rows.Columns.Add("S" & I, GetType(Long))
            AddColumn(StatusList(I).Text, "S" & I, 0.95!, "0", True)
        Next
        ' Rows.Find below needs this primary key to locate a client's existing row.
        Rows.PrimaryKey = New DataColumn() {Rows.Columns("Id")}

        For Each A As CAppointment In Sessions(FromDate, ToDate)
            For Each C As CClient In A.Clients
                If A.IsInClass(C) Then
                    R = Rows.Rows.Find(C.ClientId)
                    If R Is Nothing Then
                        R = Rows.Rows.Add(C.ClientId, C.Name)
                        ' A new client row starts with every count at 0, so the += below adds to a
                        ' number rather than to DBNull.
                        For I = 0 To StatusList.Length - 1
                            R("S" & I) = 0
                        Next
                    End If
                    ' For example, a status of 2 adds one to column S2 of this client's row.
                    R("S" & A.AppointmentStatus(C.ClientId)) += 1
                End If
            Next
        Next
        Rows.DefaultView.Sort = "Client"
        ' The sort only orders the view, so the sorted copy is what gets returned.
        Return Rows.DefaultView.ToTable
    End Function

End Class
