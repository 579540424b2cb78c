' The main window started on what ships in the program's folder, and its tab strip as a user's
' mouse reaches it.
Public Class MainWindowStripTests
    Implements IDisposable
    Private ReadOnly Env As New TestEnv
    Private ReadOnly D As New Dialogs

    Public Sub New()
        Licensed(0, 15, 17, 18)
        Settings(Env)
        D.Drive.Enqueue(NewUser("Pat Lee", "pat", "secret"))
        Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        D.Dispose()
        Finish()
        Env.Dispose()
    End Sub

    ' The nutrition title's icon (NM.ico) and the picture an exercise without one asks for load
    ' from the pictures folder: the main window loads to its end with nothing fatal.
    <Fact>
    Public Sub StartsWholeOnTheShippedIconAndBlankPicture()
        Assert.Empty(D.Said)
        Assert.False(IO.File.Exists(Env.Folder & "AAAErrorLog.txt"))
        Assert.Equal(FMain.TBMain.Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab).Count(Function(T) T.Visible), FMain.TBMain.TabsPerRow)
        Assert.True(LoadPic(New Leadtools.WinForms.RasterImageViewer, PicPath & "BLANK.cmp"))
    End Sub

    ' With a client, a click along the strip at the top of TBMain opens each visible tab.
    <Fact>
    Public Sub EachTabHeaderOpensItsTabWithAClick()
        D.Drive.Enqueue(NewClient("Ann Smith"))
        FMain.PBAdd.PerformClick()
        Pump(Function() Not FMain.NoClient)
        Dim Tabs = FMain.TBMain
        Dim Click = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim Opened As New SortedSet(Of Integer)
        For X As Integer = 5 To Tabs.Width - 5 Step 20
            Click.Invoke(Tabs, {New MouseEventArgs(MouseButtons.Left, 1, X, 18, 0)})
            Opened.Add(Tabs.SelectedTab.Index)
        Next
        Assert.Equal(Tabs.Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab).Where(Function(T) T.Visible).Select(Function(T) T.Index), Opened)
        Assert.Empty(D.Said)
    End Sub

End Class
