Imports Infragistics.Win.UltraWinTabControl
Imports Xunit

' The main window's tabs refuse what the program refuses: a staff member without administrative
' rights stays out of the administrators' tabs, and a client's tabs stay shut until a client is
' chosen. The page of the tab that stays is the one shown.
Public Class TabTests
    Implements IDisposable

    Private ReadOnly M As New ManageEnv

    Public Sub New()
        M.Exec("Insert into Practitioner (Practitioner_Code, Practitioner_Name, PractitionerType, PractitionerLogin, PractitionerPassword, Visible, CalendarColor, StartDate) " &
               "Values (3, 'Bob Trainer', 'U', 'BOB', 'PW', -1, -16744448, #01/01/2000#)")
        M.LoggedIn("bob", "pw").OpenMain()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        M.Dispose()
    End Sub

    Private Shared Function Tab(ByVal T As UltraTabControl, ByVal Text As String) As UltraTab
        Return T.Tabs.Cast(Of UltraTab).First(Function(X) X.Text.Replace("&&", "&") = Text)
    End Function

    <Fact>
    Public Sub StaffStayOutOfAdminTabsAndClientTabsWaitForAClient()
        Dim Main = FMain.TBMain
        For Each Name In {"Batch Invoicing", "Revenue Summary", "Admin"}
            Main.SelectedTab = Tab(Main, Name)
            Assert.Equal("Schedule", Main.SelectedTab.Text)
        Next
        Assert.True(FMain.DDay.Visible)
        Assert.Equal(3, M.Messages.Count)
        Assert.All(M.Messages, Sub(T) Assert.Equal("Only users with administrative rights may access this tab.", T))

        Main.SelectedTab = Tab(Main, "Reports & Client Retention")
        Assert.True(FMain.RBClientEmails.Visible)
        Assert.False(FMain.CBReportSalesDate.Enabled)
        Main.SelectedTab = Tab(Main, "Clients")
        FMain.TBClient.SelectedTab = FMain.TBClient.Tabs(2)
        Assert.Equal(0, FMain.TBClient.SelectedTab.Index)
        Assert.Equal("A client must be selected to view information. Search for client above.", M.Messages.Last())
    End Sub

End Class
