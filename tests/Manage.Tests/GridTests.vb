Imports C1.Win.C1TrueDBGrid
Imports Xunit

' The data grids of the main window as a user works them: the client search lists the clients and
' a double-click on a row picks one; the client's phone grid shows their numbers and a double-click
' edits one.
Public Class GridTests
    Inherits ManageTest

    Public Sub New()
        ' Clients get ids 2, 3 and 4, and each N is pasted into the text. For N = 3 that gives
        ' ClientPTId 'P3', DOB #03/03/1980# and Zip '10003'; the "0" & N form only holds for
        ' one-digit N.
        Dim N = 2
        For Each C In {"Carl Client", "Dana Doe", "Abe Archer"}
            M.Exec("Insert into Client (ClientId, ClientPTId, Name, Gender, Height, Status, CreateDate, StartDate, Practitioner_Code, HeightUnitsCode, DOB, Zip) " &
                   "Values (" & N & ", 'P" & N & "', '" & C & "', 'F', 65, 'A', #01/01/2020#, #01/01/2020#, 2, 2, #0" & N & "/0" & N & "/1980#, '1000" & N & "')")
            N += 1
        Next
        ' Both phone rows belong to ClientId 3, Dana Doe.
        M.Exec("Insert into ClientLists (ClientId, ListType, ListId, Value1, Value2) Values (3, 'P', 1, '555-0101', 'Home')")
        M.Exec("Insert into ClientLists (ClientId, ListType, ListId, Value1, Value2) Values (3, 'P', 2, '555-0199', 'Work')")
        M.LoggedIn().OpenMain()
        Dim Tabs = FMain.TBMain
        Tabs.SelectedTab = Tabs.Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab).First(Function(T) T.Text = "Clients")
        Application.DoEvents()
    End Sub

    ''' <summary>The rows as the grid shows them: each visible column's cell text.</summary>
    Private Shared Function Shown(ByVal G As C1TrueDBGrid) As List(Of String)
        Dim L As New List(Of String)
        ' Walks split 0's rows, takes only the columns that split displays, and joins each row's
        ' cell text with "|".
        For R = 0 To G.Splits(0).Rows.Count - 1
            Dim Cells As New List(Of String)
            For C = 0 To G.Columns.Count - 1
                If G.Splits(0).DisplayColumns(C).Visible Then Cells.Add(G.Columns(C).CellText(R))
            Next
            L.Add(String.Join("|", Cells))
        Next
        Return L
    End Function

    ''' <summary>A double-click on a row's first cell, as the mouse gives it.</summary>
    Private Shared Sub DoubleClickRow(ByVal G As DataGridView, ByVal Row As Integer)
        ' The point is 5 pixels into the row's first cell, at half its height.
        Dim R = G.GetCellDisplayRectangle(0, Row, False)
        Dim P As New MouseEventArgs(MouseButtons.Left, 1, R.X + 5, R.Y + R.Height \ 2, 0)
        ' Down, up, then double-click, in the order the mouse sends them.
        Dialogs.Raise(G, "OnMouseDown", P)
        Dialogs.Raise(G, "OnMouseUp", P)
        Dialogs.Raise(G, "OnDoubleClick", EventArgs.Empty)
        ' Lets the work the handlers started run before the test goes on.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub TheClientSearchAndPhoneGridsShowAndEditTheirRows()
        Dim Listed As List(Of String) = Nothing
        Drive.On(Of FmClientSearch)(Sub(F)
                                        Listed = Shown(F.GRClients)
                                        ' The list is read before the double-click. The rows come
                                        ' in name order, so row 2 is Dana Doe.
                                        DoubleClickRow(F.GRClients, 2)
                                    End Sub)
        FMain.PBClientSearch.PerformClick()
        ' Each row comes from the inserts above: N = 4 gives "4", 4/4/1980 and 10004, and status
        ' 'A' shows as Active.
        Assert.Equal({"Abe Archer|4|4/4/1980|10004|Active", "Carl Client|2|2/2/1980|10002|Active", "Dana Doe|3|3/3/1980|10003|Active"}, Listed)
        Assert.Equal("Dana Doe", FMain.LClientName.Text)

        Assert.Equal({"555-0101|Home", "555-0199|Work"}, Shown(FMain.GRClientPhone))
        Dim Was As String = Nothing
        ' Queued before the double-click that opens FmInput for the phone row.
        Drive.On(Of FmInput)(Sub(F)
                                 Was = F.EnVal1.Text
                                 F.EnVal1.Text = "555-0142"
                                 F.PBOk.PerformClick()
                             End Sub)
        DoubleClickRow(FMain.GRClientPhone, 1)
        ' Row 1 is the Work number, so the form opened holding 555-0199.
        Assert.Equal("555-0199", Was)
        Assert.Equal({"555-0101|Home", "555-0142|Work"}, Shown(FMain.GRClientPhone))
        ' The edit must reach ClientLists as well as the grid.
        Assert.Equal("555-0142", M.Value("Select Value1 from ClientLists where ClientId = 3 and ListId = 2"))
        Assert.Empty(M.Messages)
    End Sub

End Class
