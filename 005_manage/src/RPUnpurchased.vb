''' <summary>
''' Sessions and classes booked between the report's dates that the client has not bought
''' (CClient.GetUnpurchased), per client and item.
''' </summary>
Public Class RPUnpurchased
    Inherits CListReport

    Protected Overrides Function GetRows() As DataTable
        Dim Rows As DataTable = NewTable("Client", GetType(String), "Item", GetType(String), "Unpurchased", GetType(Long))
        Dim SQL As String, N As Long

        Title = "Sessions Scheduled but Unpurchased " & Period()
        AddColumn("Client", "Client", 3.0!)
        AddColumn("Session / Class", "Item", 3.0!)
        AddColumn("Unpurchased", "Unpurchased", 1.5!, "0", True)

        ' The query gives one row per distinct client and item booked on any appointment, leaving
        ' out items with ItemCode 'I'. No dates are applied here, so GetUnpurchased applies
        ' FromDate and ToDate per pair.
        SQL = "Select distinct Client.ClientId, Client.Name, Items.ItemId, Items.Name as Item "
        SQL &= "from AppointmentClients, AppointmentData, Items, Client where AppointmentClients.DataKey = AppointmentData.DataKey "
        SQL &= "and Items.ItemId = AppointmentData.ItemId and Client.ClientId = AppointmentClients.ClientId and Items.ItemCode <> 'I' "
        ' Outside demo mode, clients with ClientId 1 or below are left out.
        If Not Security.Demo Then SQL &= "and Client.ClientId > 1 "
        SQL &= "order by Client.Name, Items.Name"
        For Each R As DataRow In OpenTable(SQL).Rows
            N = New CClient(R("ClientId")).GetUnpurchased(R("ItemId"), FromDate, ToDate)
            ' Pairs whose count is not above zero give no row, and rows keep the query's order by
            ' client name, then item name.
            If N > 0 Then Rows.Rows.Add(R("Name"), R("Item"), N)
        Next
        Return Rows
    End Function

End Class
