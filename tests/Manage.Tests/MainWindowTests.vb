Imports System.Reflection
Imports Xunit

' The main window as a user reaches it: behind the licence check, logged in as an administrator.
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so each test gets its own
    ''' ManageEnv: a fresh database, the answerer timer running, and thread exceptions collected in
    ''' Errors.
    ''' </summary>
    Private ReadOnly M As New ManageEnv
    Private ReadOnly Start As FmStart

    ''' <summary>
    ''' Client 2 is inserted before logging in, so it is already in the database when the main
    ''' window opens. Checking Errors at the end of the constructor fails every test at once if
    ''' opening the window threw.
    ''' </summary>
    Public Sub New()
        M.AddClient(2, "Carl Client")
        Start = M.LoggedIn()
        Start.OpenMain()
        ' Pumps pending messages so that work queued while opening runs, and any exception it
        ' throws reaches Errors, before the check below.
        Application.DoEvents()
        Assert.Empty(M.Errors)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        M.Dispose()
    End Sub

    <Fact>
    Public Sub MovesThroughEveryTabAndInnerTab()
        Dim Main = FMain.TBMain
        ' Loading and showing client 2 fills the client tabs, so their pages are entered with data
        ' rather than blank.
        Client.GetClient(2)
        Client.PopulateClientScreen(FMain)
        ' Tab 0 is skipped here and reselected after the loop, so every tab, tab 0 included, is
        ' entered by a change of selection.
        For I = 1 To Main.Tabs.Count - 1
            Main.SelectedTab = Main.Tabs(I)
            ' Fails if a selection handler refuses or redirects the change.
            Assert.Same(Main.Tabs(I), Main.SelectedTab)
            Dim Inner As Infragistics.Win.UltraWinTabControl.UltraTabControl = Nothing
            ' Only the client tab (1) and the admin tab (6) have their inner tab controls walked.
            ' Their inner tab 0 is likewise entered only by the reset after the inner loop.
            If I = 1 Then Inner = FMain.TBClient
            If I = 6 Then Inner = FMain.TBAdmin
            If Inner IsNot Nothing Then
                For J = 1 To Inner.Tabs.Count - 1
                    Inner.SelectedTab = Inner.Tabs(J)
                    Assert.Same(Inner.Tabs(J), Inner.SelectedTab)
                Next
                Inner.SelectedTab = Inner.Tabs(0)
            End If
        Next
        Main.SelectedTab = Main.Tabs(0)
        ' Any message box the answerer closed while moving through the tabs would be listed here.
        Assert.Empty(M.Messages)
    End Sub

    <Fact>
    Public Sub EveryMenuItemHasAHandler()
        ' MenuItem keeps its Click handlers in the Component.Events list under a static key
        ' object. Both access flags are given so the field is found whatever its access.
        Dim Key = GetType(MenuItem).GetField("ClickEvent", BindingFlags.NonPublic Or BindingFlags.Static Or BindingFlags.Public).GetValue(Nothing)
        Dim EventsOf = GetType(System.ComponentModel.Component).GetProperty("Events", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim Missing As New List(Of String)
        ' Declared first as Nothing so the lambda can call itself for submenus.
        Dim Walk As Action(Of Menu.MenuItemCollection) = Nothing
        Walk = Sub(Items)
                   For Each Item As MenuItem In Items
                       If Item.MenuItems.Count > 0 Then
                           Walk(Item.MenuItems)
                       ElseIf Item.Text <> "-" AndAlso CType(EventsOf.GetValue(Item), System.ComponentModel.EventHandlerList)(Key) Is Nothing Then
                           Missing.Add(Item.Text)
                       End If
                   Next
               End Sub
        Walk(FMain.Menu.MenuItems)
        ' Missing holds the item texts, so a failure names each item without a handler.
        Assert.Empty(Missing)
    End Sub

    <Fact>
    Public Sub TheFacilityPageShowsTheDefaultLogoAndOpensTheLogoList()
        ' FmLogos (linked from 004_Fitness3) keeps a logo as "name|stem" and its picture as stem.cmp.
        Using B As New Bitmap(40, 20)
            ' A 40-pixel-wide image is saved under the stem's name in Env.Folder, which ManageEnv
            ' makes the picture path. The width checked below shows that this file is the logo
            ' that was loaded.
            B.Save(M.Env.Folder & "studio.cmp", Imaging.ImageFormat.Png)
        End Using
        ' Default -1 is True for the database, which is why the list is expected to show "Studio
        ' (Default)".
        M.Exec("Insert into ListCode (ListCode, Code, LanguageCode, Description, [Default], Locked) Values (30, 0, 0, 'Studio|studio', -1, 0)")
        Dim Opened As Boolean = False
        ' Run by the answerer once FmLogos is shown. Closing the form lets PerformClick return.
        M.OnForm("FmLogos") = Sub(F)
                                  Opened = CType(F, FmLogos).LBLogos.Items.Contains("Studio (Default)")
                                  F.Close()
                              End Sub
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(6)
        FMain.TBAdmin.SelectedTab = FMain.TBAdmin.Tabs(2)
        Assert.True(FMain.ImLogo.Visible)
        Assert.Equal(40, FMain.ImLogo.Image.Width)
        FMain.PBLogos.PerformClick()
        ' Opened is set only if the handler ran and the list held the default logo.
        Assert.True(Opened)
        Assert.Empty(M.Errors)
    End Sub

    <Fact>
    Public Sub DoubleClickingAClientEmailOpensItsEditor()
        ' An 'E' row for client 2, with its address in Value1, gives the email grid a row to
        ' double-click.
        M.Exec("Insert into ClientLists (ClientId, ListId, ListType, Value1, Value2) Values (2, 1, 'E', 'carl@example.com', 'Home')")
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(1)
        Client.GetClient(2)
        Client.PopulateClientScreen(FMain)
        Dim Shown As String = Nothing
        M.OnForm("FmInput") = Sub(F)
                                  Dim I = CType(F, FmInput)
                                  Shown = I.ScreenType & " " & I.EnVal1.Text
                                  F.Close()
                              End Sub
        ' OnDoubleClick is protected, so it is invoked by reflection to raise the grid's
        ' DoubleClick.
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(FMain.GRClientEmail, New Object() {EventArgs.Empty})
        Assert.Equal("E carl@example.com", Shown)
    End Sub

    <Fact>
    Public Sub LogsOffAndLogsInAgainIntoANewMainWindow()
        ' Kept to check that logoff disposes it and that logging in again builds a new window.
        Dim First = FMain
        FMain.ABLogoff.PerformClick()
        Application.DoEvents()
        Assert.True(First.IsDisposed)
        Assert.True(Start.Visible)
        Assert.Equal("", Start.EnPassword.Text)
        ' Logoff leaves no ManageNetwork row with WSFlag set; logging in again sets exactly one.
        Assert.Equal(0, CInt(M.Value("Select Count(*) from ManageNetwork where WSFlag = True")))

        ' The stored login and password are upper case; this lower-case entry is still accepted.
        Start.EnUserId.Text = "admin"
        Start.EnPassword.Text = "secret"
        Start.PBLogin.PerformClick()
        Application.DoEvents()
        Assert.NotSame(First, FMain)
        Assert.True(FMain.Visible)
        Assert.False(Start.Visible)
        Assert.Equal(1, CInt(M.Value("Select Count(*) from ManageNetwork where WSFlag = True")))
    End Sub

End Class
