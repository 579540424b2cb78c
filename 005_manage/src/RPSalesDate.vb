''' <summary>
''' The purchases made between the report's dates (void invoices left out) with quantity, price,
''' tax and amount, by day or, with ByItem, by product.
''' </summary>
Public Class RPSalesDate
    Inherits CListReport

    Public ByItem As Boolean = False

    ''' <summary>
    ''' The purchases from SDate to the end of EDate on invoices that are not void, with the amount
    ''' (tax included, as on the invoice) and the item's name (a membership fee's description).
    ''' </summary>
    Protected Function Purchases(ByVal SDate As Date, ByVal EDate As Date) As DataTable
        Dim SQL As String, T As DataTable

        SQL = "Select Purchases.[DateTime] as Day, Client.Name as Client, Practitioner_Name as Trainer, Purchases.Description, "
        SQL &= "Purchases.Quantity, Purchases.Price, Purchases.Tax, Items.Name as Item "
        SQL &= "from ((Purchases inner join Client on Purchases.ClientId = Client.ClientId) "
        SQL &= "left join Items on Purchases.ItemId = Items.ItemId) "
        SQL &= "left join Practitioner on Client.Practitioner_Code = Practitioner.Practitioner_Code "
        SQL &= "where Purchases.[DateTime] >= ? and Purchases.[DateTime] <= ? and (Purchases.InvoiceId is null or "
        SQL &= "Purchases.InvoiceId not in (Select InvoiceId from Invoices where InvoiceStatus = 'V'))"
        T = OpenTable(SQL, SDate.Date, EDate.Date.AddDays(1).AddSeconds(-1))
        T.Columns.Add("TaxAmount", GetType(Double))
        T.Columns.Add("Amount", GetType(Double))
        T.Columns.Add("Date", GetType(String))
        For Each R As DataRow In T.Rows
            R("TaxAmount") = Math.Round(R("Price") * R("Quantity") * IIf(IsDBNull(R("Tax")), 0, R("Tax")), 2)
            R("Amount") = Math.Round(R("Price") * R("Quantity"), 2) + R("TaxAmount")
            R("Date") = Format(R("Day"), "long date")
            If IsDBNull(R("Item")) Then R("Item") = R("Description")
            If IsDBNull(R("Trainer")) Then R("Trainer") = "(no trainer)"
        Next
        Return T
    End Function

    Protected Overrides Function GetRows() As DataTable
        Dim T As DataTable = Purchases(RptSettings.StartDate, RptSettings.EndDate)

        If ByItem Then
            Title = "Sales by Product " & Period()
            GroupField = "Item"
            AddColumn("Date", "Day", 0.9!, "Short Date")
        Else
            Title = "Sales by Date " & Period()
            GroupField = "Date"
            AddColumn("Time", "Day", 0.9!, "Short Time")
        End If
        AddColumn("Client", "Client", 1.6!)
        AddColumn("Description", "Description", 1.9!)
        AddColumn("Qty", "Quantity", 0.5!, "0", True)
        AddColumn("Price", "Price", 0.8!, "Currency")
        AddColumn("Tax", "TaxAmount", 0.8!, "Currency", True)
        AddColumn("Amount", "Amount", 1.0!, "Currency", True)
        T.DefaultView.Sort = IIf(ByItem, "Item, Day", "Day")
        Return T.DefaultView.ToTable
    End Function

End Class
