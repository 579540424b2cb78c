''' <summary>
''' Records one purchase for a client. On load it fills the product list from joined item and price
''' rows, building each entry's label and tax rate, and can narrow the list to a single item.
''' Picking an entry copies its list price into the price box, and any change to price or quantity
''' recomputes the total shown. OK validates the input, takes the client's next purchase number,
''' inserts one row and closes the form.
''' </summary>
Public Class FmPurchase

    Public ClientId As Int64
    ''' <summary>
    ''' A value of -1 marks a new purchase, so loading sets quantity 1 and price 0; nothing else
    ''' here reads it.
    ''' </summary>
    Public PurchaseId As Int64 = (-1)
    ''' <summary>
    ''' At -1 every visible item is listed; any value above -1 adds a filter for that one item.
    ''' </summary>
    Public ItemId As Int64 = (-1)

    Private Sub FmPurchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim O As CComboItem
        Dim R As New CADORecordset
        Dim S As String
        Dim Tax As Double

        Dim C As String = "Select Items.ItemId, PriceId, Name, ItemCode, SalesTax, Quantity, Price, " & _
                          "SalesTaxType from "
        C = C & "Items, ItemPrices where Items.ItemId = ItemPrices.ItemId and VisibleFlag = True "
        If ItemId > (-1) Then
            C = C & "and Items.ItemId = " & ItemId.ToString & " "
        End If
        C = C & "order by Name "
        R.Open(C, DB)

        While Not R.EOF
            S = R.Fields("Name").value & " (" & R.Fields("Quantity").value & " "
            If R.Fields("ItemCode").value = "C" And R.Fields("Quantity").value = 1 Then
                S = S & "Class)"
            ElseIf R.Fields("ItemCode").value = "C" Then
                S = S & "Classes)"
            ElseIf R.Fields("ItemCode").value = "S" And R.Fields("Quantity").value = 1 Then
                S = S & "Session)"
            ElseIf R.Fields("ItemCode").value = "S" Then
                S = S & "Sessions)"
            ElseIf R.Fields("ItemCode").value = "I" And R.Fields("Quantity").value = 1 Then
                S = S & "Item)"
            Else
                S = S & "Items)"
            End If

            ' Type D with no stored rate uses the registry default, falling back to "0". Type C
            ' with a stored rate uses that rate. Every other case gives 0, including type D with a
            ' stored rate.
            If R.Fields("SalesTaxType").value = "D" AndAlso IsDBNull(R.Fields("SalesTax").value) Then
                Tax = GetReg("SalesTax", "0")
            ElseIf R.Fields("SalesTaxType").value = "C" AndAlso Not IsDBNull(R.Fields("SalesTax").value) Then
                Tax = R.Fields("SalesTax").value
            Else
                Tax = 0.0
            End If

            O = New CComboItem(R.Fields("ItemId").value, R.Fields("PriceId").value, S, R.Fields("Quantity").value, R.Fields("Price").value, Tax)
            CmItems.Items.Add(O)
            R.MoveNext()
        End While
        R.Close()

        If PurchaseId = (-1) Then
            EnQuantity.Value = 1
            EnPrice.Value = 0
        End If
    End Sub

    Private Function Valid() As Boolean
        ' Only the first failure is reported, with quantity checked before the product choice.
        If EnQuantity.Value < 1 Then
            MsgBox("A valid quantity must be entered.", , Security.Title)
            Return (False)
        ElseIf CmItems.SelectedIndex = (-1) Then
            MsgBox("A Product must be selected.", , Security.Title)
            Return (False)
        End If

        Return (True)
    End Function

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        Dim R As New CADORecordset
        Dim C As String
        Dim Nm As Int64
        Dim O As CComboItem

        If Valid() Then
            ' Purchase numbers count per client as the current maximum plus one, so a client whose
            ' highest is 7 gets 8 and a client with no purchases gets 1.
            C = "Select Max(PurchaseId) from Purchases where ClientId = " & ClientId.ToString
            R.Open(C, DB)
            If IsDBNull(R.Fields(0).value) Then
                Nm = 1
            Else
                Nm = R.Fields(0).value + 1
            End If
            R.Close()

            O = CmItems.SelectedItem
            C = "Insert into Purchases (PurchaseId, ClientId, ItemId, PriceId, InvoiceId, [DateTime], " & _
                "Description, Price, Quantity, Tax) Values (" & Nm.ToString & ", "
            C = C & ClientId.ToString & ", " & O.ItemId.ToString & ", " & O.PriceId.ToString
            ' InvoiceId stays null. The time is written as a #MM/dd/yyyy HH:mm:ss# date literal,
            ' and single quotes in the label are doubled so the string literal stays intact.
            C = C & ", null, " & Format(Date.Now, "\#MM\/dd\/yyyy HH\:mm\:ss\#") & ", '" & Replace(O.Name, "'", "''") & "', "
            ' Price and tax use the invariant culture so the decimal separator is a period
            ' whatever the locale.
            C = C & CDbl(EnPrice.Value).ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & EnQuantity.Value.ToString & ", " & O.Tax.ToString(System.Globalization.CultureInfo.InvariantCulture) & ")"
            DC.Execute(C)
            Me.Close()
        End If
    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

    Private Sub CmItems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmItems.SelectedIndexChanged
        Dim O As CComboItem

        ' The entered price is replaced by the list price each time the selection changes.
        O = CmItems.SelectedItem
        EnPrice.Value = O.Price

        Call PopulateTotal()
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_cashregister.html#purchase")
    End Sub

    Private Sub EnPrice_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnPrice.ValueChanged
        PopulateTotal()
    End Sub

    Private Sub EnQuantity_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnQuantity.ValueChanged
        PopulateTotal()
    End Sub

    Private Sub PopulateTotal()
        If IsNumber(EnQuantity.Value) And IsNumber(EnPrice.Value) Then
            ' The total is rounded to two decimals and formatted as currency, so quantity 3 at
            ' 12.50 shows 37.50 in the local currency format.
            LTotal.Text = Format(Math.Round(EnQuantity.Value * EnPrice.Value, 2), "currency")
        Else
            LTotal.Text = Format(0, "currency")
        End If
    End Sub
End Class

''' <summary>
''' Holds one item-and-price choice for the product list; ToString returns the built label, so that
''' label is the text shown for the entry.
''' </summary>
Public Class CComboItem
    Public ItemId As Int64
    Public PriceId As Int64
    Public Name As String
    Public Price As Double
    Public Quantity As Int64
    Public Tax As Double

    Public Sub New(ByVal I As Int64, ByVal P As Int64, ByVal N As String, ByVal Q As Int64, ByVal P2 As Double, ByVal T As Double)
        ItemId = I
        PriceId = P
        Name = N
        Quantity = Q
        Price = P2
        Tax = T
    End Sub

    Public Overrides Function ToString() As String
        Return (Name)
    End Function
End Class
