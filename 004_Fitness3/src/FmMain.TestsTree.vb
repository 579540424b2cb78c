' Loads the current client's test catalogue into the TRTests tree in one of four modes, and lets
' the user build an ordered list of chosen tests in the TRSelected tree by button, double-click or
' drag. GetClientTests rebuilds DsTestDataSet from SQL, then binds TRTests either as category or
' protocol parents with child tests, or as a flat list, hiding every column except the
' description. Nodes copied into TRSelected are keyed by TestCode followed by TestId, so a
' repeated key makes Add throw and the copy is skipped or reported. GetTestAlternative makes
' primary tests of an alternative group bold, and right-clicking a bold node offers the group's
' other tests as replacements. The shared MouseIsDown flag turns the first mouse move after a
' single left press into a drag, and Changed is set by removal, select-all and reordering.
Option Strict Off
Option Explicit On
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Partial Public Class FmMain
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' RBIndex picks the mode: 0 lists all permitted tests under their categories, 1 lists tests
    ''' tied to the client's goals with status 'S' or 'A', 2 lists tests from the client's most
    ''' recent ClientTests date, and any other value lists tests under their protocols. The result
    ''' is True only when the tree was bound; the early exits leave the default False.
    ''' </summary>
    Public Function GetClientTests(ByRef RBIndex As Int16) As Boolean
        ' Without a client nothing is reloaded and the tree keeps its previous contents.
        If Client Is Nothing Then Exit Function
        Dim SQL As String
        ' Relations and constraints are cleared before the tables are removed, because a table
        ' cannot leave a DataSet while a relation or constraint still refers to it. Reset then
        ' empties the set so tables from the previous mode can be added again under the same
        ' names.
        If DsTestDataSet.Tables.Count > 0 Then
            DsTestDataSet.Relations.Clear()
            DsTestDataSet.Tables(0).Constraints.Clear()
            If DsTestDataSet.Tables.Count > 1 Then DsTestDataSet.Tables(1).Constraints.Clear()
            DsTestDataSet.Tables.Clear()
            DsTestDataSet.Reset()
        End If
        If RBIndex = 0 Then
            SQL = "Select TestId, TestCode, Tests.Description, SubDescription, Helptext, "
            SQL = SQL & "CalculatorId, UnitId, CategoryId from Tests where "
            ' For this Security.Title the query is limited to a fixed set of TestIds with TestCode
            ' 'E'. The trailing "and " lets the module group follow.
            If Security.Title = "Max Meal Plans Premium V3" Then SQL = SQL & "TestId in (2,4,5,6,7,8,26,27) and TestCode = 'E' and "
            ' Module 0 is always allowed, and other modules are added according to the Security
            ' flags. The parentheses keep the OR group apart from the ANDs before it; with both
            ' flags set it reads "([Module] = 0 or [Module] = 20 or [Module] = 17 )".
            SQL = SQL & "([Module] = 0 "
            If Security.IsFunctional() Then SQL = SQL & "or [Module] = 20 "
            If Security.IsNutrition() Then SQL = SQL & "or [Module] = 17 "
            SQL = SQL & ") "
            SQL = SQL & "order by Description "
            DsTests.Open(SQL, DB)
            ' The names given here are how the relation and SetDataBinding find the tables.
            DsTests.DataTable.TableName = "Tests"
            DsTestDataSet.Tables.Add(DsTests.DataTable)
            SQL = "Select CategoryId, Description from TestCategories where (" &
                  "[Module] = 0 "
            If Security.IsFunctional Then SQL &= "or [Module] = 20 "
            If Security.IsNutrition Then SQL &= "or [Module] = 17 "
            SQL = SQL & ") "
            ' Under the same title check, only CategoryId 1 is listed.
            If Security.Title = "Max Meal Plans Premium V3" Then SQL = SQL & "and CategoryId = 1 "
            SQL = SQL & "order by CategoryId"
            DsCategories.Open(SQL, DB)
            DsCategories.DataTable.TableName = "TestCategories"
            DsTestDataSet.Tables.Add(DsCategories.DataTable)
            ' The tree follows this relation to put each test under its category. Because the
            ' relation creates constraints, every Tests.CategoryId must exist among the loaded
            ' categories or Add throws.
            DsTestDataSet.Relations.Add(New DataRelation("Category", DsTestDataSet.Tables("TestCategories").Columns("CategoryId"), DsTestDataSet.Tables("Tests").Columns("CategoryId")))
        ElseIf RBIndex = 1 Then
            ' This is a UNION of two selects. The first takes goal code 'E' with the title and
            ' module filters; the second takes goal code 'U' without them. DISTINCT and UNION drop
            ' repeated rows, and ClientId is spliced in as a number.
            SQL = "Select distinct Tests.TestId, Tests.TestCode, Description, SubDescription, "
            SQL = SQL & "CalculatorId, UnitId from Tests, GoalTests where "
            If Security.Title = "Max Meal Plans Premium V3" Then SQL = SQL & "Tests.TestId in (2,4,5,6,7,8,26,27) and Tests.TestCode = 'E' and "
            SQL = SQL & "([Module] = 0 "
            If Security.IsFunctional() Then SQL = SQL & "or [Module] = 20 "
            If Security.IsNutrition() Then SQL = SQL & "or [Module] = 17 "
            SQL = SQL & ") and "
            SQL = SQL & "Tests.TestId = GoalTests.TestId and Tests.TestCode = "
            SQL = SQL & "GoalTests.TestCode and GoalCode = 'E' and GoalId in ("
            SQL = SQL & "Select GoalId from ClientGoals where GoalCode = 'E' and "
            SQL = SQL & "ClientId = " & Client.ClientId & " and (Status = 'S' or Status = 'A')) union "
            SQL = SQL & "Select distinct Tests.TestId, Tests.TestCode, Description, SubDescription, "
            SQL = SQL & "CalculatorId, UnitId from Tests, "
            SQL = SQL & "GoalTests where Tests.TestId = GoalTests.TestId and Tests.TestCode = "
            SQL = SQL & "GoalTests.TestCode and GoalCode = 'U' and GoalId in ("
            SQL = SQL & "Select GoalId from ClientGoals where GoalCode = 'U' and "
            SQL = SQL & "ClientId = " & Client.ClientId & " and (Status = 'S' or Status = 'A')) "
            SQL = SQL & "order by Description"
            DsTests.Open(SQL, DB)
            DsTests.DataTable.TableName = "Tests"
            DsTestDataSet.Tables.Add(DsTests.DataTable)
        ElseIf RBIndex = 2 Then
            ' Only rows whose CreateDate equals the client's latest CreateDate are taken. A client
            ' with no ClientTests gets a NULL maximum, so no rows come back and the EOF branch
            ' unbinds the tree.
            SQL = "Select distinct Tests.TestId, Tests.TestCode, Description, SubDescription, "
            SQL = SQL & "CalculatorId, UnitId, ClientTests.CreateDate "
            SQL = SQL & "from Tests, ClientTests where Tests.TestId = ClientTests.TestId "
            SQL = SQL & "and Tests.TestCode = ClientTests.TestCode and ClientTests.CreateDate="
            SQL = SQL & "(Select Max(CreateDate) from ClientTests where ClientId = "
            SQL = SQL & Client.ClientId & ") and ClientId = " & Client.ClientId
            If Security.Title = "Max Meal Plans Premium V3" Then SQL = SQL & " and Tests.TestId in (2,4,5,6,7,8,26,27) and Tests.TestCode = 'E' "
            SQL = SQL & " and ([Module] = 0 "
            If Security.IsFunctional() Then SQL = SQL & "or [Module] = 20 "
            If Security.IsNutrition() Then SQL = SQL & "or [Module] = 17 "
            SQL = SQL & ") "
            SQL = SQL & " order by Description"
            DsTests.Open(SQL, DB)
            DsTests.DataTable.TableName = "Tests"
            DsTestDataSet.Tables.Add(DsTests.DataTable)
        Else
            ' A test that belongs to several protocols comes back once per protocol. Ordering by
            ' ProtocolId then TestOrder keeps each protocol's children in their set order.
            SQL = "Select Tests.TestId, Tests.TestCode, Tests.Description, SubDescription, Helptext, "
            SQL = SQL & "CalculatorId, UnitId, ProtocolId, TestOrder from Tests, TestProtocolTests where Tests.TestId = "
            SQL = SQL & "TestProtocolTests.TestId and Tests.TestCode = TestProtocolTests.TestCode "
            If Security.Title = "Max Meal Plans Premium V3" Then SQL = SQL & "and Tests.TestId in (2,4,5,6,7,8,26,27) and Tests.TestCode = 'E' "
            SQL = SQL & "and ([Module] = 0 "
            If Security.IsFunctional() Then SQL = SQL & "or [Module] = 20 "
            If Security.IsNutrition() Then SQL = SQL & "or [Module] = 17 "
            SQL = SQL & ") "
            SQL = SQL & "order by ProtocolId, TestOrder "
            DsTests.Open(SQL, DB)
            ' The Tests2 and TestCategories2 names keep this mode apart from mode 0 in the binding
            ' call below.
            DsTests.DataTable.TableName = "Tests2"
            DsTestDataSet.Tables.Add(DsTests.DataTable)
            ' Protocols are not filtered, so a protocol with no permitted tests still appears as a
            ' parent with no children.
            SQL = "Select ProtocolId, Description from TestProtocols "
            SQL = SQL & "order by Description"
            DsCategories.Open(SQL, DB)
            DsCategories.DataTable.TableName = "TestCategories2"
            DsTestDataSet.Tables.Add(DsCategories.DataTable)
            DsTestDataSet.Relations.Add(New DataRelation("Category", DsTestDataSet.Tables("TestCategories2").Columns("ProtocolId"), DsTestDataSet.Tables("Tests2").Columns("ProtocolId")))
        End If
        ' Only the test query is checked. An empty result unbinds the tree and returns False, even
        ' though the category table may already have been added.
        If DsTests.EOF Then
            TRTests.SetDataBinding(Nothing, Nothing)
            Exit Function
        End If
        TRTests.Reset()
        TRTests.ColumnSettings.AutoFitColumns = AutoFitColumns.None
        TRTests.ColumnSettings.BorderStyleCell = UIElementBorderStyle.None
        TRTests.ColumnSettings.BorderStyleColumnHeader = UIElementBorderStyle.None
        TRTests.ColumnSettings.LabelPosition = NodeLayoutLabelPosition.None
        ' In the hierarchical modes the old binding and nodes are dropped before binding to the
        ' parent table, so the child bands are rebuilt from the Category relation.
        If RBIndex = 0 Or RBIndex = 3 Then
            TRTests.DataBindings.Clear()
            TRTests.SetDataBinding(Nothing, Nothing)
            TRTests.Nodes.Clear()
            TRTests.DataMember = ""
            If RBIndex = 0 Then
                TRTests.SetDataBinding(DsTestDataSet, "TestCategories")
            Else
                TRTests.SetDataBinding(DsTestDataSet, "TestCategories2")
            End If
            TRTests.ShowLines = True
            TRTests.ShowRootLines = True
            ' For the parent band, column 0 is the id and is hidden. Column 1, the description,
            ' gets 75% of the tree width in the line after the child settings.
            TRTests.Nodes.ColumnSetResolved.Columns(0).Visible = False
            ' Nodes(0) requires at least one parent row. Its child column set is shared by all
            ' parents, so setting it once styles every child band.
            TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(0).Visible = False
            TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(1).Visible = False
            ' Column 2 of a test row is Description. It is the only visible child column and is
            ' sized to 82% of the tree width.
            TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(2).Visible = True
            TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(2).LayoutInfo.LabelPosition = NodeLayoutLabelPosition.None
            TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(2).LayoutInfo.MinimumCellSize = New System.Drawing.Size(CInt(TRTests.Width * 0.82), 0)
            TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(3).Visible = False
            TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(4).Visible = False
            TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(5).Visible = False
            TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(6).Visible = False
            TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(7).Visible = False
            ' Mode 0 has eight test columns (0 to 7), while protocol mode adds TestOrder as column
            ' 8, hence the count check.
            If TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns.Count > 8 Then TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(8).Visible = False
            TRTests.Nodes.ColumnSetResolved.Columns(1).LayoutInfo.MinimumCellSize = New System.Drawing.Size(CInt(TRTests.Width * 0.75), 0)
        Else
            ' In flat modes 1 and 2 the tests are the root nodes. Mode 1 returns six columns; mode
            ' 2 adds CreateDate as column 6, hence the guarded last line.
            TRTests.SetDataBinding(DsTestDataSet, "Tests")
            TRTests.ShowRootLines = False
            TRTests.ShowLines = False
            TRTests.Nodes.ColumnSetResolved.Columns(0).Visible = False
            TRTests.Nodes.ColumnSetResolved.Columns(1).Visible = False
            TRTests.Nodes.ColumnSetResolved.Columns(2).Visible = True
            TRTests.Nodes.ColumnSetResolved.Columns(2).LayoutInfo.LabelPosition = NodeLayoutLabelPosition.None
            TRTests.Nodes.ColumnSetResolved.Columns(2).LayoutInfo.MinimumCellSize = New System.Drawing.Size(CInt(TRTests.Width * 0.75), 0)
            TRTests.Nodes.ColumnSetResolved.Columns(3).Visible = False
            TRTests.Nodes.ColumnSetResolved.Columns(4).Visible = False
            TRTests.Nodes.ColumnSetResolved.Columns(5).Visible = False
            If TRTests.Nodes.ColumnSetResolved.Columns.Count > 6 Then TRTests.Nodes.ColumnSetResolved.Columns(6).Visible = False
        End If
        Return True

    End Function

    ''' <summary>
    ''' As each data node is created, a "*" is appended to its description when TestNorms has no row
    ''' for that test whose StartAge to EndAge range contains Age(Client.DOB). For example, a client
    ''' aged 35 with norms only for 20–29 and 40–49 gets the star.
    ''' </summary>
    Private Sub TRTests_InitializeDataNode(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.InitializeDataNodeEventArgs) Handles TRTests.InitializeDataNode
        Dim rs As CADORecordset
        Dim SQL, Code As String
        Dim TestId As Long
        rs = New CADORecordset
        If IsDBNull(e.Node.Cells(0).Value) Then Exit Sub
        TestId = e.Node.Cells(0).Value
        Code = e.Node.Cells(1).Value

        ' Category and protocol parent rows carry their Description in cell 1, so a value longer
        ' than one character skips them. Test codes are single characters.
        If Code.Length > 1 Then Exit Sub
        ' An existing trailing "*" stops the star from being added again when a node is
        ' initialized a second time.
        If e.Node.Cells(2).Value.ToString.Last = "*" Then Exit Sub

        SQL = "Select TestId from TestNorms where TestId = " & TestId.ToString & " and TestCode = '"
        SQL &= Code & "' and StartAge <= " & Age(Client.DOB) & _
              " and EndAge >= " & Age(Client.DOB)
        rs.Open(SQL, DB)
        If rs.EOF Then e.Node.Cells(2).Value += "*"
        rs.Close()
    End Sub

    Private Sub TRTests_AfterExpand(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles TRTests.AfterExpand
        ' Expanding a node also expands all of its descendants.
        If e.TreeNode.HasNodes Then e.TreeNode.ExpandAll()
    End Sub


    ''' <summary>
    ''' A drop on TRTests means a node was dragged back from TRSelected, so the active selected test
    ''' is removed. A drag that starts in TRTests allows only Copy while this tree offers Move, so a
    ''' node cannot be dropped back onto its own tree.
    ''' </summary>
    Private Sub TRTests_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TRTests.DragDrop
        PBLeft_Click(Me, Nothing)
    End Sub

    Private Sub TRTests_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TRTests.DragEnter
        If e.Data.GetDataPresent(GetType(UltraTreeNode)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' A drag is armed only for a single left press. This leaves double-clicks to the DoubleClick
    ''' handler.
    ''' </summary>
    Private Sub TRTests_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TRTests.MouseDown
        If e.Clicks = 1 And e.Button = Windows.Forms.MouseButtons.Left Then MouseIsDown = True Else MouseIsDown = False
    End Sub

    Private Sub TRTests_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TRTests.MouseUp
        MouseIsDown = False
    End Sub

    ''' <summary>
    ''' The first move while armed starts a drag of the node under the cursor. The flag is cleared
    ''' so one press starts at most one drag.
    ''' </summary>
    Private Sub TRTests_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TRTests.MouseMove
        Dim SNode As UltraTreeNode
        If MouseIsDown Then
            SNode = TRTests.UIElement.LastElementEntered.GetContext(GetType(UltraTreeNode))
            If Not SNode Is Nothing Then TRTests.DoDragDrop(SNode, DragDropEffects.Copy)
            MouseIsDown = False
        End If
    End Sub

    ''' <summary>
    ''' A double-click adds the active test, as the right-arrow button does.
    ''' </summary>
    Private Sub TRTests_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TRTests.DoubleClick
        PBRight_Click(Me, Nothing)
    End Sub

    ''' <summary>
    ''' The result is True when TestAlternative marks this TestCode and TestId as the primary of a
    ''' group. That decides which selected nodes are bold and can offer alternatives.
    ''' </summary>
    Public Function GetTestAlternative(ByVal TestCode As String, ByVal TestId As Int16) As Boolean
        Dim rs As CADORecordset
        Dim SQL As String
        rs = New CADORecordset
        SQL = "Select TestId from TestAlternative where [Primary] = True and TestId = " & TestId.ToString
        SQL &= " and TestCode = '" & TestCode & "'"
        rs.Open(SQL, DB)
        GetTestAlternative = Not rs.EOF
        rs.Close()
    End Function

    Private Sub PBRight_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBRight.Click
        ' Category parents in all-tests mode are refused. In the flat modes every root is a test,
        ' so it passes.
        If TRTests.ActiveNode Is Nothing OrElse (RBTestsAll.Checked And TRTests.ActiveNode.Parent Is Nothing) Then GoTo ErrH
        Dim Key As String
        Dim AddNode, NewNode As UltraTreeNode
        ' A protocol parent copies all its child tests. Ones already present make Add throw on the
        ' duplicate key and are skipped without a message.
        If RBProtocols.Checked And TRTests.ActiveNode.Parent Is Nothing Then
            For Each AddNode In TRTests.ActiveNode.Nodes
                ' The key is the code followed by the id; code "E" and id 7 give "E7". Other
                ' handlers split it back as the first character and the rest, which assumes
                ' one-character codes.
                Key = Trim(AddNode.Cells(1).Text) & Trim(AddNode.Cells(0).Value.ToString)
                Try
                    NewNode = TRSelected.Nodes.Add(Key, AddNode.Cells(2).Text)
                    NewNode.Override.NodeAppearance.FontData.Bold = IIf(GetTestAlternative(AddNode.Cells(1).Text, AddNode.Cells(0).Value), DefaultableBoolean.True, DefaultableBoolean.False)
                Catch ex As Exception
                End Try
            Next
        Else
            AddNode = TRTests.ActiveNode
            Key = Trim(AddNode.Cells(1).Text) & Trim(AddNode.Cells(0).Value.ToString)
            Try
                NewNode = TRSelected.Nodes.Add(Key, AddNode.Cells(2).Text)
                NewNode.Override.NodeAppearance.FontData.Bold = IIf(GetTestAlternative(AddNode.Cells(1).Text, AddNode.Cells(0).Value), DefaultableBoolean.True, DefaultableBoolean.False)
            Catch ex As Exception
                MsgBox("This Test has already been selected.", MsgBoxStyle.OkOnly, Security.Title)
                Exit Sub
            End Try
        End If
        Exit Sub
' This label is reached only through the GoTo in the first line, when no usable test is active.
ErrH:
        MsgBox("Select a Test on the left to move it.", MsgBoxStyle.OkOnly, Security.Title)
        GoTo eventExitSub

eventExitSub:
    End Sub

    ''' <summary>
    ''' Removes the active selected test and moves the selection to the node now at the same index,
    ''' or to the new last node when the last one was removed. For example, removing index 2 of
    ''' three leaves a count of 2, which equals Index, so index 1 is selected.
    ''' </summary>
    Private Sub PBLeft_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBLeft.Click
        If TRSelected.ActiveNode Is Nothing OrElse TRSelected.SelectedNodes.Count = 0 Then GoTo ErrH
        Dim Index As Int16
        Index = TRSelected.ActiveNode.Index
        TRSelected.ActiveNode.Remove()
        If TRSelected.Nodes.Count > 0 Then
            If Index = TRSelected.Nodes.Count Then Index = Index - 1
            TRSelected.ActiveNode = TRSelected.Nodes(Index)
            TRSelected.ActiveNode.Selected = True
        End If
        Changed = True
        Exit Sub
ErrH:
        MsgBox("Select an Test on the right to move it.", MsgBoxStyle.OkOnly, Security.Title)
        GoTo eventExitSub
eventExitSub:
    End Sub

    ''' <summary>
    ''' A drop on TRSelected copies TRTests' active node through PBRight_Click rather than reading
    ''' the dragged data object. Only Copy is accepted here, which matches drags that start in
    ''' TRTests.
    ''' </summary>
    Private Sub TRSelected_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TRSelected.DragDrop
        PBRight_Click(Me, Nothing)
    End Sub

    Private Sub TRSelected_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TRSelected.DragEnter
        If e.Data.GetDataPresent(GetType(UltraTreeNode)) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' A right-click on a bold, primary node lists the other tests in its TestAlternative group,
    ''' ordered by TestOrder, in a context menu. The node's key is split with "E7" read as TestCode
    ''' 'E' and TestId 7, and ABMenu.Tag keeps the node for ABTest_Click. A group with no
    ''' alternatives shows an empty menu.
    ''' </summary>
    Private Sub TRSelected_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TRSelected.MouseDown
        Dim ListCursor As CADORecordset
        Dim TestNode As UltraTreeNode
        Dim SQL As String
        Dim AddMenu As MenuItem
        Dim MenuPoint As Point = New Point(e.X, e.Y)
        If e.Clicks = 1 And e.Button = Windows.Forms.MouseButtons.Left Then MouseIsDown = True Else MouseIsDown = False
        If e.Clicks = 1 And e.Button = Windows.Forms.MouseButtons.Right Then
            TestNode = TRSelected.UIElement.LastElementEntered.GetContext(GetType(UltraTreeNode))
            If Not TestNode Is Nothing AndAlso TestNode.Override.NodeAppearance.FontData.Bold = DefaultableBoolean.True Then
                ListCursor = New CADORecordset
                SQL = "Select Tests.TestId, Tests.TestCode, Tests.Description, TestAlternative.TestOrder from "
                SQL &= "Tests, TestAlternative where [Primary] = False and Tests.TestId = TestAlternative.TestId "
                SQL &= "and Tests.TestCode = TestAlternative.TestCode and GroupId = (Select GroupId from TestAlternative "
                SQL &= "where [Primary] = True and TestId = " & TestNode.Key.Substring(1)
                SQL &= " and TestCode = '" & TestNode.Key.Substring(0, 1) & "') order by TestAlternative.TestOrder "
                ListCursor.Open(SQL, DB)
                ABMenu = New ContextMenu
                ABMenu.Tag = TestNode
                Do While Not ListCursor.EOF
                    AddMenu = New MenuItem(ListCursor.Fields("Description").value)
                    ' Each item's Tag uses the same code-plus-id key format, so ABTest_Click can
                    ' assign it directly as the node key.
                    AddMenu.Tag = ListCursor.Fields("TestCode").value & ListCursor.Fields("TestId").value.ToString
                    AddHandler AddMenu.Click, AddressOf Me.ABTest_Click
                    ABMenu.MenuItems.Add(AddMenu)
                    ListCursor.MoveNext()
                Loop
                ABMenu.Show(TRSelected, MenuPoint)
                ListCursor.Close()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Swaps the right-clicked node for the chosen alternative by rewriting its key, text and
    ''' boldness in place, so its position in the list is kept. If the new key is already in the
    ''' tree, the assignment throws and the node is left unchanged.
    ''' </summary>
    Private Sub ABTest_Click(ByVal sender As System.Object, ByVal e As EventArgs)
        Dim MenuItem As MenuItem = CType(sender, MenuItem)
        Dim TestNode As UltraTreeNode
        TestNode = ABMenu.Tag
        Try
            TestNode.Key = MenuItem.Tag
        Catch
            MsgBox("Test already in list.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End Try
        TestNode.Text = MenuItem.Text
        ' Boldness is recomputed because the substitute is normally not a primary, so it loses the
        ' right-click menu.
        TestNode.Override.NodeAppearance.FontData.Bold = IIf(GetTestAlternative(TestNode.Key.ToString.Substring(0, 1), CInt(TestNode.Key.ToString.Substring(1))), DefaultableBoolean.True, DefaultableBoolean.False)
        TRSelected.Refresh()
    End Sub

    Private Sub TRSelected_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TRSelected.MouseMove
        Dim SNode As UltraTreeNode
        If MouseIsDown Then
            SNode = TRSelected.UIElement.LastElementEntered.GetContext(GetType(UltraTreeNode))
            ' Drags out of TRSelected allow only Move, which only TRTests' DragEnter accepts.
            If Not SNode Is Nothing Then TRSelected.DoDragDrop(SNode, DragDropEffects.Move)
            MouseIsDown = False
        End If
    End Sub


    Private Sub TRSelected_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TRSelected.MouseUp
        MouseIsDown = False
    End Sub


    ''' <summary>
    ''' Copies every test shown in TRTests into the selected list and skips any whose key is already
    ''' there.
    ''' </summary>
    Private Sub PBSelectTests_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBSelectTests.Click
        Dim Key As String
        Dim SNode, DNode, TempNode As UltraTreeNode
        For Each SNode In TRTests.Nodes
            ' Expanding and then collapsing a closed parent makes the tree create its child nodes
            ' from the binding, so HasNodes and Nodes are filled without leaving it open.
            If Not SNode.Expanded Then
                SNode.Expanded = True
                SNode.Expanded = False
            End If
            If SNode.HasNodes Then
                For Each TempNode In SNode.Nodes
                    Key = Trim(TempNode.Cells(1).Text) & Trim(TempNode.Cells(0).Value.ToString)
                    Try
                        DNode = TRSelected.Nodes.Add(Key, TempNode.Cells(2).Text)
                        DNode.Override.NodeAppearance.FontData.Bold = IIf(GetTestAlternative(TempNode.Cells(1).Text, TempNode.Cells(0).Value), DefaultableBoolean.True, DefaultableBoolean.False)
                    Catch ex As Exception
                    End Try
                Next
            Else
                Key = Trim(SNode.Cells(1).Text) & Trim(SNode.Cells(0).Value.ToString)
                Try
                    DNode = TRSelected.Nodes.Add(Key, SNode.Cells(2).Text)
                    DNode.Override.NodeAppearance.FontData.Bold = IIf(GetTestAlternative(SNode.Cells(1).Text, SNode.Cells(0).Value), DefaultableBoolean.True, DefaultableBoolean.False)
                Catch ex As Exception
                End Try
            End If
        Next
        Changed = True
    End Sub

    ''' <summary>
    ''' Moves the active selected test up one place by removing it and inserting it at its old index
    ''' minus one. The index is read before Remove because removal renumbers the nodes; a node at
    ''' index 3 ends at index 2 and stays active.
    ''' </summary>
    Private Sub PBUpTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBUpTest.Click
        If TRSelected.ActiveNode Is Nothing Then GoTo ErrH
        If TRSelected.ActiveNode.Index = 0 Then
            MsgBox("The Test is already at the top of the list", MsgBoxStyle.OkOnly, Security.Title)
        Else
            Dim AddNode As UltraTreeNode = TRSelected.ActiveNode
            Dim Index As Int16 = AddNode.Index
            TRSelected.Nodes.Remove(AddNode)
            TRSelected.Nodes.Insert(Index - 1, AddNode)
            TRSelected.Nodes(Index - 1).Selected = True
            TRSelected.ActiveNode = TRSelected.Nodes(Index - 1)
            Changed = True
        End If
        Exit Sub
ErrH:
        MsgBox("Select an Test on the right to change the order.", MsgBoxStyle.OkOnly, Security.Title)
        GoTo eventExitSub
eventExitSub:
    End Sub

End Class
