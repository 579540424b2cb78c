''' <summary>
''' The active or, with RptSettings.InactiveClients, the inactive clients with their phone, city,
''' trainer and start date.
''' </summary>
Public Class RPClientList
    Inherits CListReport

    Protected Overrides Function GetRows() As DataTable
        Dim SQL As String

        Title = IIf(RptSettings.InactiveClients, "Inactive Client List", "Active Client List")
        AddColumn("Name", "Name", 2.2!)
        AddColumn("Phone", "Phone", 1.3!)
        AddColumn("City", "City", 1.4!)
        AddColumn("Trainer", "Trainer", 1.6!)
        AddColumn("Client Since", "CreateDate", 1.0!, "Short Date")

        SQL = "Select Client.ClientId, Client.Name, Client.City, Client.CreateDate, Practitioner_Name as Trainer, "
        SQL &= "(Select Min(Value1) from ClientLists where ClientLists.ClientId = Client.ClientId and ListType = 'P') as Phone "
        SQL &= "from Client left join Practitioner on Client.Practitioner_Code = Practitioner.Practitioner_Code "
        SQL &= "where Client.Status " & IIf(RptSettings.InactiveClients, "<> 'A' ", "= 'A' ")
        ' As the client lists: client 1, the sample client, only in a demonstration copy.
        If Not Security.Demo Then SQL &= "and Client.ClientId > 1 "
        SQL &= "order by Client.Name"
        Return OpenTable(SQL)
    End Function

End Class
