''' <summary>
''' Records a one-off charge or credit for a client as a new row in Purchases, using the description
''' and price typed into the form. The caller sets ClientId, and sets Credit for a credit, before
''' showing the form. Load relabels the form for a credit. OK checks the description, picks the next
''' purchase number for the client, negates the price for a credit, inserts the row and closes.
''' </summary>
Public Class FmCustomPurchase

    Public Credit As Boolean = False ' If the caller set this to true, then this form is for entering a credit, not a
    ' purchase
    Public ClientId As Long

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        Dim Rs As New CADORecordset
        Dim SQL As String
        Dim PurchaseId As Integer
        EnDescription.Text = DeQuote(EnDescription.Text, False)
        If EnDescription.Text.Length < 1 Then
            MsgBox("A description must be entered.", , Security.Title)
            Exit Sub
        End If
        ' Purchase numbers count up separately for each client: if the client already has 1 to 4,
        ' Max returns 4 and the new row gets 5. A client with no rows gives a null Max, so
        ' numbering starts at 1.
        SQL = "Select Max(PurchaseId) from Purchases where ClientId = " & ClientId.ToString
        Rs.Open(SQL, DB)
        If IsDBNull(Rs.Fields(0).Value) Then
            PurchaseId = 1
        Else
            PurchaseId = Rs.Fields(0).Value + 1
        End If
        Rs.Close()
        Dim Price As Double
        Price = EnPrice.Value
        ' The price is typed as a positive number and stored as a negative one for a credit, so 25
        ' is stored as -25.
        If (Credit = True) Then
            Price = Price * (-1)
        End If
        ' The row has no item, price or invoice link (-1, -1, null), a quantity of 1 and a tax of
        ' 0, so the typed price is the whole amount.
        SQL = "Insert into Purchases (PurchaseId, ClientId, ItemId, PriceId, InvoiceId, [DateTime], "
        SQL += "Description, Price, Quantity, Tax) Values (" & PurchaseId.ToString & ", "
        ' The escaped format gives a fixed #MM/dd/yyyy HH:mm:ss# date literal whatever the local
        ' date settings are.
        SQL += ClientId.ToString & ", -1, -1, null, " & Format(Date.Now, "\#MM\/dd\/yyyy HH\:mm\:ss\#")
        ' Invariant culture keeps a period as the decimal mark, so 12.5 is written as 12.5 and not
        ' as 12,5.
        SQL += ", '" & EnDescription.Text & "', " & Price.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", 1, 0)"
        DC.Execute(SQL)
        Me.Close()
    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub


    Private Sub FmCustomPurchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If (Credit = True) Then
            Me.Text = "Enter Custom Credit:"
            LPrice.Text = "Credit:"
        End If
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_clientmgmt_billing.html#track")
    End Sub

End Class
