Imports Xunit

' Billing jobs as a user works them.
Public Class BillingJobTests
    Inherits ManageTest

    ''' <summary>Cash Register with "Print Receipt in Duplicate": the printed copy names the tender
    ''' taken, as the previewed receipt does.</summary>
    <Fact>
    Public Sub TheDuplicateReceiptNamesTheTender()
        M.AddClient(2, "Carl Client")
        M.Exec("Insert into Purchases (ClientId, PurchaseId, ItemId, PriceId, InvoiceId, [DateTime], Description, Price, Quantity, Tax) Values (2, 1, -1, -1, Null, #12/01/2026#, 'Towel rental', 4, 1, 0)")
        M.LoggedIn().OpenMain()
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(5)
        Drive.On(Of FmClientSearch)(Sub(F)
                                        F.PBSearch.PerformClick()
                                        F.PBSelect.PerformClick()
                                    End Sub)
        FMain.PBRegClientSearch.PerformClick()
        FMain.CBRegDup.Checked = True
        FMain.RBCheck.Checked = True
        FMain.EnCheckNumber.Text = "777"
        FMain.EnRegPaid.Value = 4
        Drive.On(Of FmPreview)(Sub(F)
                                   F.CancelFlag = False
                                   F.Close()
                               End Sub)
        Dim Since = Date.Now.AddSeconds(-1)
        FMain.PBRegComplete.PerformClick()
        Assert.Contains("Paid by Check # 777. Thank you.", PrintedText(Since))
    End Sub

End Class
