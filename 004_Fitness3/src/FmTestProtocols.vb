''' <summary>
''' Shows the test protocols the current user may see, in their stored order, and lets the user add,
''' edit, delete and reorder them. Each button writes its change straight to the database through DC
''' and then calls RefreshList, which reopens DsProtocols and rebinds the list box. The list
''' position of each row therefore follows ProtocolOrder, and the up and down buttons depend on that
''' when they swap a row with its neighbour.
''' </summary>
Public Class FmTestProtocols
    ''' <summary>
    ''' Reopened by every RefreshList call; its DataTable is the list box's data source.
    ''' </summary>
    Dim DsProtocols As New CADORecordset

    Private Sub RefreshList()
        Dim sSql As String

        ' Module 0 rows are always listed; 20 and 17 are added by access, e.g. with both rights:
        ' "([Module] = 0 or [Module] = 20 or [Module] = 17 ) order by ProtocolOrder".
        sSql = "Select ProtocolId, Description, ProtocolOrder from TestProtocols where "
        sSql = sSql & "([Module] = 0 "
        If Security.IsFunctional() Then
            sSql = sSql & "or [Module] = 20 "
        End If
        If Security.IsNutrition() Then
            sSql = sSql & "or [Module] = 17 "
        End If
        sSql = sSql & ") order by ProtocolOrder"
        DsProtocols.Open(sSql, DB)
        LBProtocols.DataSource = DsProtocols.DataTable
    End Sub

    Private Sub FmTestProtocols_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Set before the first bind so each row shows its Description.
        LBProtocols.DisplayMember = "Description"
        RefreshList()
    End Sub

    Private Sub PBUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBUp.Click
        Dim oRow As DataRowView
        Dim iOrder, iPosn As Short
        Dim sSql As String
        If LBProtocols.SelectedIndex = -1 Then
            MsgBox("A test protocol must be selected to move it up.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        ' Index 0 has no row above it to swap with.
        If LBProtocols.SelectedIndex = 0 Then
            MsgBox("The test protocol is already at the top of the list.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        oRow = LBProtocols.SelectedItem
        ' Read before any update, since RefreshList replaces the rows afterwards.
        iOrder = oRow("ProtocolOrder")
        iPosn = LBProtocols.SelectedIndex

        ' Parking the selected row at -1 lets the last step find it again after the neighbour has
        ' taken its old order. Example: selected order 5 at index 3, row above order 3: selected
        ' becomes -1, above becomes 5, then the -1 row becomes 3.
        sSql = "Update TestProtocols Set ProtocolOrder = -1 where ProtocolId = " & oRow("ProtocolId").ToString
        DC.Execute(sSql)
        ' The row shown above takes iOrder and the selected row takes that row's order.
        Dim oPrev As DataRowView = LBProtocols.Items(iPosn - 1)
        Dim iPrevOrder As Short = oPrev("ProtocolOrder")
        sSql = "Update TestProtocols Set ProtocolOrder = " & iOrder.ToString & " where ProtocolId = " & oPrev("ProtocolId").ToString
        DC.Execute(sSql)
        sSql = "Update TestProtocols Set ProtocolOrder = " & iPrevOrder & " where ProtocolOrder = -1"
        DC.Execute(sSql)
        RefreshList()
        ' The list is sorted by ProtocolOrder, so the moved protocol now sits one place higher and
        ' is re-selected there.
        LBProtocols.SelectedIndex = iPosn - 1
    End Sub

    Private Sub PBDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBDown.Click
        Dim oRow As DataRowView
        Dim iOrder, iPosn As Short
        Dim sSql As String
        If LBProtocols.SelectedIndex = -1 Then
            MsgBox("A test protocol must be selected to move it down.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        ' The last index has no row below it.
        If LBProtocols.SelectedIndex = LBProtocols.Items.Count - 1 Then
            MsgBox("The test protocol is already at the bottom of the list.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        oRow = LBProtocols.SelectedItem
        iPosn = LBProtocols.SelectedIndex
        iOrder = oRow("ProtocolOrder")

        ' Same three-step swap as moving up, with the row shown below.
        Dim oNext As DataRowView = LBProtocols.Items(iPosn + 1)
        Dim iNextOrder As Short = oNext("ProtocolOrder")
        ' Example: selected order 2 at index 1, row below order 4: selected becomes -1, below
        ' becomes 2, the -1 row becomes 4, and selection moves to index 2.
        sSql = "Update TestProtocols Set ProtocolOrder = -1 where ProtocolId = " & oRow("ProtocolId").ToString
        DC.Execute(sSql)
        sSql = "Update TestProtocols Set ProtocolOrder = " & iOrder.ToString & " where ProtocolId = " & oNext("ProtocolId").ToString
        DC.Execute(sSql)
        sSql = "Update TestProtocols Set ProtocolOrder = " & iNextOrder & " where ProtocolOrder = -1"
        DC.Execute(sSql)
        RefreshList()
        LBProtocols.SelectedIndex = iPosn + 1
    End Sub

    Private Sub PBAddTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAddTest.Click
        ' No ProtocolId is set, unlike the edit button; the list is reloaded whatever the dialog
        ' did.
        Dim dlg As New FmAddProtocol

        dlg.ShowDialog(Me)
        RefreshList()
    End Sub

    Private Sub PBEditTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBEditTest.Click
        Dim dlg As New FmAddProtocol
        Dim oRow As DataRowView

        If LBProtocols.SelectedIndex = -1 Then
            MsgBox("A Test Protocol must be selected in order to edit.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        oRow = LBProtocols.SelectedItem
        ' Passing the id tells the shared dialog which protocol to edit.
        dlg.ProtocolId = oRow("ProtocolId")
        dlg.ShowDialog(Me)
        RefreshList()
    End Sub

    Private Sub PBDeleteTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBDeleteTest.Click
        Dim oRow As DataRowView
        Dim sSql As String

        If LBProtocols.SelectedIndex = -1 Then
            MsgBox("A Test Protocol must be selected in order to delete.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        ' Only a Yes answer goes on to delete.
        If MsgBox("Are you sure you want to delete this test protocol?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then
            Exit Sub
        End If
        oRow = LBProtocols.SelectedItem
        ' The protocol row and then its TestProtocolTests rows are removed by the same id.
        sSql = "Delete from TestProtocols where ProtocolId = " & oRow("ProtocolId")
        DC.Execute(sSql)
        sSql = "Delete from TestProtocolTests where ProtocolId = " & oRow("ProtocolId")
        DC.Execute(sSql)
        RefreshList()
    End Sub

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        ' Every change has already been written by its own button, so closing commits nothing
        ' further.
        Me.Close()
    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        ' Does the same as OK and does not undo earlier changes.
        Me.Close()
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        ' Opens the help topic for this form.
        AppHelp(Me, "TestsCreateEditProtocol.htm", "B")
    End Sub
End Class
