''' <summary>
''' The sales between the report's dates by the clients' trainer, each product's quantity and
''' amount.
''' </summary>
Public Class RPSalesTrainer
    Inherits RPSalesDate

    Protected Overrides Function GetRows() As DataTable
        Dim Rows As DataTable = NewTable("Trainer", GetType(String), "Item", GetType(String), "Quantity", GetType(Long), "Amount", GetType(Double))
        Dim R As DataRow

        Title = "Sales by Trainer " & Period()
        GroupField = "Trainer"
        AddColumn("Product", "Item", 4.0!)
        AddColumn("Qty", "Quantity", 1.5!, "0", True)
        AddColumn("Amount", "Amount", 2.0!, "Currency", True)

        ' The key on Trainer and Item gives one row per product for each trainer.
        Rows.PrimaryKey = New DataColumn() {Rows.Columns("Trainer"), Rows.Columns("Item")}
        For Each P As DataRow In Purchases(RptSettings.StartDate, RptSettings.EndDate).Rows
            R = Rows.Rows.Find(New Object() {P("Trainer"), P("Item")})
            ' A new pair starts at zero so the sums below can add to it.
            If R Is Nothing Then R = Rows.Rows.Add(P("Trainer"), P("Item"), 0, 0)
            ' Quantity and the taxed Amount are summed over every purchase of that pair in the
            ' period.
            R("Quantity") += P("Quantity")
            R("Amount") += P("Amount")
        Next
        ' Returns a copy sorted by trainer, then product.
        Rows.DefaultView.Sort = "Trainer, Item"
        Return Rows.DefaultView.ToTable
    End Function

End Class
