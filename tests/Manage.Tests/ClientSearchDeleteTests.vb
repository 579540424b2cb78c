Imports Xunit

' Client Search › Delete takes the client whose record selector (the grey cell left of the row)
' was clicked: the click makes that row the grid's current row.
Public Class ClientSearchDeleteTests
    Inherits ManageTest

    <Fact>
    Public Sub DeleteTakesTheClientWhoseRecordSelectorWasClicked()
        M.AddClient(2, "Alice Apple")
        M.AddClient(3, "Bob Baker")
        M.LoggedIn().OpenMain()
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab).First(Function(T) T.Text = "Clients")
        M.OnForm("MessageBoxForm") = Dialogs.Answer(M, "Yes")
        Drive.On(Of FmClientSearch)(Sub(F)
                                        Dim R = F.GRClients.GetRowDisplayRectangle(1, False)
                                        Dialogs.Raise(F.GRClients, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, R.X + 5, R.Y + R.Height \ 2, 0))
                                        F.PBDelete.PerformClick()
                                        F.PBCancel.PerformClick()
                                    End Sub)
        FMain.PBClientSearch.PerformClick()
        Assert.Equal({"Are you sure you want to delete this Client?"}, M.Messages)
        Assert.Equal("Alice Apple", M.Value("Select Name from Client where ClientId > 1"))
    End Sub

End Class
