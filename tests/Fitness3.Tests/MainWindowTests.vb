' The main window as the start opens it: its menus and toolbar tools joined to their handlers, its
' tabs with a client, and the client info saved by the toolbar's Save.
Public Class MainWindowTests
    Inherits ClientTest

    Private Function ClientName(ByVal Id As Long) As String
        Return CStr(DBTable("Select Name from Client where ClientId = ?", Id).Rows(0)(0))
    End Function

    ' The menu items that run something: every one has a Click handler.
    <Fact>
    Public Sub EveryMenuItemIsJoinedToItsHandler()
        Const S As Reflection.BindingFlags = Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic
        Const I As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Dim Key As Object = GetType(ToolStripItem).GetField("ClickEvent", S).GetValue(Nothing)
        Dim Unjoined As New List(Of String)
        Dim Walk As Action(Of ToolStripItemCollection) =
            Sub(Items)
                For Each M As ToolStripMenuItem In Items.OfType(Of ToolStripMenuItem)
                    If M.DropDownItems.Count > 0 Then
                        Walk(M.DropDownItems)
                    ElseIf M.Text <> "" AndAlso CType(GetType(System.ComponentModel.Component).GetProperty("Events", I).GetValue(M), System.ComponentModel.EventHandlerList)(Key) Is Nothing Then
                        Unjoined.Add(M.Name)
                    End If
                Next
            End Sub
        Walk(FMain.ABMain.Items)
        Assert.Empty(Unjoined)
    End Sub

    <Fact>
    Public Sub MovesThroughEveryTab()
        For T As Integer = 0 To FMain.TBMain.Tabs.Count - 1
            If Not FMain.TBMain.Tabs(T).Visible Then Continue For
            FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(T)
            Assert.Equal(T, FMain.TBMain.SelectedTab.Index)
        Next
        Assert.Empty(D.Said)
    End Sub

    ' The toolbar runs its tools by position: Save is the third.
    <Fact>
    Public Sub SaveToolSavesTheClientInfoTab()
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(1)
        FMain.EnClientName.Text = "Ann Jones"
        Dim Find As Func(Of Control, IEnumerable(Of ToolStrip)) =
            Function(C) C.Controls.Cast(Of Control).SelectMany(Function(X) If(TypeOf X Is ToolStrip, {CType(X, ToolStrip)}, Find(X)))
        Dim Bar As ToolStrip = Find(FMain).First(Function(T) Not TypeOf T Is MenuStrip)
        Bar.Items.Cast(Of ToolStripItem).First(Function(T) T.Text = "Save").PerformClick()
        Assert.Equal({"Saved."}, D.Said)
        Assert.Equal("Ann Jones", ClientName(FMain.Client.ClientId))
    End Sub

End Class
