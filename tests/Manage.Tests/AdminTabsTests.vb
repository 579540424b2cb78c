Imports Infragistics.Win.UltraWinTabControl
Imports Xunit

' The Admin tab at the main window's default size: its sub-tabs run past the window's bottom edge,
' and the mouse still reaches each one.
Public Class AdminTabsTests
    Implements IDisposable

    Private ReadOnly M As New ManageEnv

    Public Sub New()
        M.LoggedIn().OpenMain()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        M.Dispose()
    End Sub

    ' Clicks down the strip, then at its bottom end a few times, then down the strip again: every
    ' sub-tab is opened by one of the clicks.
    <Fact>
    Public Sub EveryAdminSubTabOpensWithAClick()
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(6)
        Application.DoEvents()
        Dim Admin As UltraTabControl = FMain.TBAdmin
        Dim Click = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim Opened As New HashSet(Of String)
        Dim Down = Sub()
                       For Y As Integer = 5 To Admin.Height - 40 Step 20
                           Click.Invoke(Admin, {New MouseEventArgs(MouseButtons.Left, 1, 20, Y, 0)})
                           Opened.Add(Admin.SelectedTab.Text)
                       Next
                   End Sub
        Down()
        Assert.DoesNotContain("Email Settings", Opened)
        For I As Integer = 1 To 8
            Click.Invoke(Admin, {New MouseEventArgs(MouseButtons.Left, 1, 20, Admin.Height - 3, 0)})
        Next
        Down()
        Assert.Equal(Admin.Tabs.Cast(Of UltraTab).Select(Function(T) T.Text).OrderBy(Function(T) T), Opened.OrderBy(Function(T) T))
        Assert.Empty(M.Messages)
        Assert.Empty(M.Errors)
    End Sub

End Class
