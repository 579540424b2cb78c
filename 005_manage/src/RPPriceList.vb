''' <summary>
''' Every product with each of its prices: the quantity a price buys, the price and the price of
''' one unit.
''' </summary>
Public Class RPPriceList
    Inherits CListReport

    Protected Overrides Function GetRows() As DataTable
        Dim T As DataTable

        Title = "Price List"
        AddColumn("Product", "Name", 2.8!)
        AddColumn("Type", "Type", 1.1!)
        AddColumn("Quantity", "Quantity", 1.0!, "0")
        AddColumn("Price", "Price", 1.3!, "Currency")
        AddColumn("Per Unit", "Unit", 1.3!, "Currency")

        T = OpenTable("Select Items.Name, ItemCode, ItemPrices.Quantity, ItemPrices.Price from Items, ItemPrices where Items.ItemId = ItemPrices.ItemId order by Items.Name, ItemPrices.Quantity")
        T.Columns.Add("Type", GetType(String))
        T.Columns.Add("Unit", GetType(Double))
        For Each R As DataRow In T.Rows
            ' ItemCode: S a session, C a class, I an item for sale.
            R("Type") = Microsoft.VisualBasic.Switch(R("ItemCode") & "" = "S", "Session", R("ItemCode") & "" = "C", "Class", True, "Item")
            If Not IsDBNull(R("Quantity")) AndAlso R("Quantity") > 0 AndAlso Not IsDBNull(R("Price")) Then R("Unit") = Math.Round(R("Price") / R("Quantity"), 2)
        Next
        Return T
    End Function

End Class
