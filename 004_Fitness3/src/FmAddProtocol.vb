''' <summary>
''' Creates or edits a test protocol, which is a named, ordered list of tests with a report type and
''' its texts. On load, RefreshTests fills a two-level tree of categories and their tests. When
''' ProtocolId is above -1, the existing protocol's fields and test list are also read back. The
''' user copies tests from the tree into LBSelected as CTestItem objects, reorders them there, and
''' picks a report type with radio buttons that enable the matching text boxes. Save validates the
''' input, then deletes and reinserts the protocol's rows, allocating a new ProtocolId when it is
''' still -1; callers must set ProtocolId before the form loads in order to edit.
''' </summary>
Public Class FmAddProtocol
    ''' <summary>
    ''' -1 marks a new protocol. Save replaces it with the allocated id, so a later Save from the
    ''' same form (for example after PBCustomResults and then PBOk) rewrites those same rows instead
    ''' of adding another protocol.
    ''' </summary>
    Public ProtocolId As Long = -1
    ''' <summary>
    ''' Loaded from the existing row when editing. For a new protocol, Save sets it equal to the new
    ''' id, so id 7 gets order 7.
    ''' </summary>
    Public ProtocolOrder As Short = 0
    Dim DsTestDataSet As DataSet = New DataSet()
    Dim DsTests As CADORecordset = New CADORecordset
    Dim DsCategories As CADORecordset = New CADORecordset()
    ''' <summary>
    ''' Loads Tests and TestCategories with the same module filter and relates them on CategoryId.
    ''' It then binds the tree to the categories so each category node gets its tests as children.
    ''' It always returns True.
    ''' </summary>
    Function RefreshTests() As Boolean
        ' Clear and Reset drop the tables and relations left from an earlier call, so adding
        ' "Tests", "TestCategories" and the "Category" relation again does not collide with
        ' existing names.
        DsTestDataSet.Clear()
        DsTestDataSet.Reset()
        ' Column order matters: the child column settings below hide columns by index, leaving
        ' only index 2 (Tests.Description) visible. Adding or reordering selected columns changes
        ' which one shows.
        Dim SQL As String = "Select TestId, TestCode, Tests.Description, SubDescription, Helptext, "
        SQL = SQL & "CalculatorId, UnitId, CategoryId from Tests where "
        ' For one particular Security.Title value, the list is limited to a fixed set of TestIds
        ' with TestCode 'E'. The trailing "and" joins this onto the module clause that follows.
        If Security.Title = "Max Meal Plans Premium" Then SQL = SQL & "TestId in (2,4,5,6,7,8,26,27) and TestCode = 'E' and "
        ' Module 0 rows are always included, and 20 and 17 are added per Security flag. With both
        ' flags set the clause reads ([Module] = 0 or [Module] = 20 or [Module] = 17).
        SQL = SQL & "([Module] = 0 "
        If Security.IsFunctional Then SQL = SQL & "or [Module] = 20 "
        If Security.IsNutrition Then SQL = SQL & "or [Module] = 17 "
        SQL = SQL & ") "
        SQL = SQL & "order by Description "

        DsTests.Open(SQL, DB)
        DsTests.DataTable.TableName = "Tests"
        DsTestDataSet.Tables.Add(DsTests.DataTable)

        SQL = "Select CategoryId, Description from TestCategories "
        SQL = SQL & "where ([Module] = 0 "
        If Security.IsFunctional Then SQL = SQL & "or [Module] = 20 "
        If Security.IsNutrition Then SQL = SQL & "or [Module] = 17 "
        SQL = SQL & ") order by CategoryId"
        DsCategories.Open(SQL, DB)
        DsCategories.DataTable.TableName = "TestCategories"

        DsTestDataSet.Tables.Add(DsCategories.DataTable)
        ' The relation lets the bound tree find each category's tests as child rows.
        DsTestDataSet.Relations.Add(New System.Data.DataRelation("Category", DsTestDataSet.Tables("TestCategories").Columns("CategoryId"), DsTestDataSet.Tables("Tests").Columns("CategoryId")))
        TRTests.Reset()
        TRTests.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
        TRTests.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        TRTests.ColumnSettings.BorderStyleColumnHeader = Infragistics.Win.UIElementBorderStyle.None
        TRTests.ColumnSettings.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.None

        ' Binding to TestCategories makes categories the level-0 nodes and tests their level-1
        ' children through the relation. MoveTest relies on this to refuse level-0 nodes.
        TRTests.SetDataBinding(DsTestDataSet, "TestCategories")
        TRTests.ShowLines = True
        TRTests.ShowRootLines = True

        ' Hides CategoryId at the category level, so the category Description (column 1) is what
        ' shows; it is widened further down.
        TRTests.Nodes.ColumnSetResolved.Columns(0).Visible = False

        ' Child-level column settings are reached through Nodes(0), so at least one category row
        ' must be loaded for these lines to work.
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(0).Visible = False
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(1).Visible = False
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(2).Visible = True
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(2).LayoutInfo.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.None
        ' With a 400-pixel-wide tree this gives the test description a 300-pixel minimum width;
        ' the category column below gets 0.65 of the width, so 260.
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(2).LayoutInfo.MinimumCellSize = New Size(TRTests.Width * 0.75, 0)
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(3).Visible = False
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(4).Visible = False
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(5).Visible = False
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(6).Visible = False
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(7).Visible = False
        ' CheckOnDisplay shows an expand indicator on a node only when it turns out to have
        ' children.
        TRTests.Nodes(0).Nodes.Override.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnDisplay
        TRTests.Nodes.ColumnSetResolved.Columns(1).LayoutInfo.MinimumCellSize = New Size(TRTests.Width * 0.65, 0)
        Return True

    End Function
    ''' <summary>
    ''' Expanding any node with children expands its whole subtree as well.
    ''' </summary>
    Private Sub TRTests_AfterExpand(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles TRTests.AfterExpand
        If e.TreeNode.HasNodes Then
            e.TreeNode.ExpandAll(Infragistics.Win.UltraWinTree.ExpandAllType.Always)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all four radio buttons and checks them in order, so the final Else is the
    ''' normative choice. None disables every text box. All-tests enables only the description. Age
    ''' adds the negative and plus texts. Normative also enables the custom results button. Save
    ''' later reads these Enabled states to decide between text and null.
    ''' </summary>
    Private Sub RBNone_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBNone.CheckedChanged, RBAllTests.CheckedChanged, RBAge.CheckedChanged, RBNormative.CheckedChanged
        If RBNone.Checked = True Then
            EnDescription.Enabled = False
            LDescription.Enabled = False
            EnNegative.Enabled = False
            LNegative.Enabled = False
            EnPlus.Enabled = False
            LPlus.Enabled = False
            PBCustomResults.Enabled = False
        ElseIf RBAllTests.Checked = True Then
            EnDescription.Enabled = True
            LDescription.Enabled = True
            EnNegative.Enabled = False
            LNegative.Enabled = False
            EnPlus.Enabled = False
            LPlus.Enabled = False
            PBCustomResults.Enabled = False
        ElseIf RBAge.Checked = True Then
            EnDescription.Enabled = True
            LDescription.Enabled = True
            EnNegative.Enabled = True
            LNegative.Enabled = True
            EnPlus.Enabled = True
            LPlus.Enabled = True
            PBCustomResults.Enabled = False
        Else
            EnDescription.Enabled = True
            LDescription.Enabled = True
            EnNegative.Enabled = True
            LNegative.Enabled = True
            EnPlus.Enabled = True
            LPlus.Enabled = True
            PBCustomResults.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' RefreshTests runs first so the tree is filled before any existing protocol is read back.
    ''' </summary>
    Private Sub FmAddProtocol_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim RS As New CADORecordset, Sql As String, I As CTestItem
        RefreshTests()
        If ProtocolId > -1 Then
            Sql = "Select Description, ReportType, Description2, NegDescription, PlusDescription, ProtocolOrder from TestProtocols "
            Sql = Sql & " where ProtocolId = " & ProtocolId.ToString
            RS.Open(Sql, DB)
            If Not RS.EOF Then
                EnName.Text = RS.Fields("Description").value
                ' The optional text columns turn database nulls into empty strings; Description is
                ' read without that guard.
                EnDescription.Text = IIf(IsDBNull(RS.Fields("Description2").value), "", RS.Fields("Description2").value)
                EnNegative.Text = IIf(IsDBNull(RS.Fields("NegDescription").value), "", RS.Fields("NegDescription").value)
                EnPlus.Text = IIf(IsDBNull(RS.Fields("PlusDescription").value), "", RS.Fields("PlusDescription").value)
                ' Codes N, S and A choose their buttons, and any other code, including the V that
                ' Save writes for normative, selects RBNormative. Setting Checked fires the radio
                ' handler, which sets the Enabled states.
                If RS.Fields("ReportType").value = "N" Then
                    RBNone.Checked = True
                ElseIf RS.Fields("ReportType").value = "S" Then
                    RBAllTests.Checked = True
                ElseIf RS.Fields("ReportType").value = "A" Then
                    RBAge.Checked = True
                Else
                    RBNormative.Checked = True
                End If
                ProtocolOrder = RS.Fields("ProtocolOrder").value
            End If
            RS.Close()
            ' The join matches on both TestId and TestCode. Ordering by TestOrder restores the
            ' list in the 0-based positions Save stored.
            Sql = "Select Tests.TestId, Tests.TestCode, Description, TestOrder from TestProtocolTests, Tests where Tests.TestId = "
            Sql = Sql & "TestProtocolTests.TestId and Tests.TestCode = TestProtocolTests.TestCode and ProtocolId = "
            Sql = Sql & ProtocolId.ToString & " order by TestOrder "
            RS.Open(Sql, DB)
            Do While Not RS.EOF
                I = New CTestItem(RS.Fields("TestId").value, RS.Fields("TestCode").value, RS.Fields("Description").value)
                LBSelected.Items.Add(I)
                RS.MoveNext()
            Loop
            RS.Close()
        Else
            ' A new protocol starts with no report; checking RBNone fires the handler, which
            ' disables all the report texts.
            RBNone.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the active tree node into LBSelected. Level-0 nodes are categories, so only test
    ''' nodes can be moved.
    ''' </summary>
    Private Sub MoveTest()
        If TRTests.ActiveNode Is Nothing OrElse TRTests.ActiveNode.Level = 0 Then
            MsgBox("Please select a test to move it.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        ' Cells are looked up by column key on the test-level node, so these column names must
        ' match the Tests select.
        Dim I As CTestItem = New CTestItem(TRTests.ActiveNode.Cells("TestId").Value, TRTests.ActiveNode.Cells("TestCode").Value, TRTests.ActiveNode.Cells("Description").Value)
        LBSelected.Items.Add(I)
    End Sub

    Private Sub TRTests_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TRTests.DoubleClick
        MoveTest()
    End Sub

    Private Sub PBRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRight.Click
        MoveTest()
    End Sub

    Private Sub PBLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBLeft.Click
        If LBSelected.SelectedIndex = -1 Then
            MsgBox("Please select a test to remove it.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        LBSelected.Items.RemoveAt(LBSelected.SelectedIndex)
    End Sub

    Private Sub PBUpTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBUpTest.Click
        ' J is captured before RemoveAt because removing the item changes SelectedIndex. The item
        ' is reinserted at J - 1 and reselected so repeated clicks keep moving the same test; for
        ' example, index 3 goes to 2.
        Dim I As CTestItem, J As Short
        J = LBSelected.SelectedIndex
        If LBSelected.SelectedIndex = -1 Then
            MsgBox("Please select a test to move it.", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf LBSelected.SelectedIndex = 0 Then
            MsgBox("Test is already at the top of the list.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            I = LBSelected.SelectedItem
            LBSelected.Items.RemoveAt(LBSelected.SelectedIndex)
            LBSelected.Items.Insert(J - 1, I)
            LBSelected.SelectedIndex = J - 1
        End If
    End Sub

    Private Sub PBDownTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBDownTest.Click
        Dim I As CTestItem, J As Short
        J = LBSelected.SelectedIndex
        If LBSelected.SelectedIndex = -1 Then
            MsgBox("Please select a test to move it.", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf LBSelected.SelectedIndex = LBSelected.Items.Count - 1 Then
            MsgBox("Test is already at the bottom of the list.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            I = LBSelected.SelectedItem
            LBSelected.Items.RemoveAt(LBSelected.SelectedIndex)
            LBSelected.Items.Insert(J + 1, I)
            LBSelected.SelectedIndex = J + 1
        End If
    End Sub

    ''' <summary>
    ''' Returns False with the database untouched when any check fails. On success it returns True
    ''' after rewriting the protocol and its test rows.
    ''' </summary>
    Private Function Save() As Boolean
        Dim rs As New CADORecordset, SQL As String, I As Short, TI As CTestItem, ReportType As String
        Save = False
        ' The de-quoted text is written back into the boxes before validation, so the length
        ' checks and the SQL string literals below both use the cleaned values.
        EnName.Text = Common.DeQuote(EnName.Text, False)
        EnDescription.Text = Common.DeQuote(EnDescription.Text, False)
        EnNegative.Text = Common.DeQuote(EnNegative.Text, False)
        EnPlus.Text = Common.DeQuote(EnPlus.Text, False)
        If EnName.Text.Trim.Length = 0 Then
            MsgBox("A name must be entered for the Test Protocol.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Function
        End If
        If LBSelected.Items.Count = 0 Then
            MsgBox("At least one test must be selected.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Function
        End If
        ' Every report type except none needs a description. Age and normative reports also need
        ' both the negative and plus texts.
        If Not RBNone.Checked And EnDescription.Text.Trim.Length = 0 Then
            MsgBox("A description for the report must be entered.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Function
        End If
        If Not RBNone.Checked And Not RBAllTests.Checked And (EnNegative.Text.Trim.Length = 0 Or EnPlus.Text.Trim.Length = 0) Then
            MsgBox("Congratulatory and Encouragement text must be entered.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Function
        End If

        ' Age and normative reports stop at the first selected test without norms and name it in
        ' the message.
        If RBAge.Checked Or RBNormative.Checked Then
            For Each TI In LBSelected.Items
                If Not TI.HasNorms Then
                    MsgBox(TI.Description & " must have normative values for Age Summary or Normative Value Summary report.", MsgBoxStyle.OkOnly, Security.Title)
                    Exit Function
                End If
            Next
        End If
        ' The new id is the current maximum plus one, or 1 when the table is empty and Max returns
        ' null; for example, a maximum of 12 gives 13.
        If ProtocolId = -1 Then
            SQL = "Select Max(ProtocolId) from TestProtocols "
            rs.Open(SQL, DB)
            If IsDBNull(rs.Fields(0).Value) Then
                ProtocolId = 1
            Else
                ProtocolId = rs.Fields(0).Value + 1
            End If
            rs.Close()
            ProtocolOrder = ProtocolId
        Else
            ' For an existing protocol, both the header row and its test rows are deleted and then
            ' inserted again below under the same ProtocolId.
            SQL = "Delete from TestProtocols where ProtocolId = " & ProtocolId.ToString
            DC.Execute(SQL)
            SQL = "Delete from TestProtocolTests where ProtocolId = " & ProtocolId.ToString
            DC.Execute(SQL)
        End If
        If RBNone.Checked Then
            ReportType = "N"
        ElseIf RBAllTests.Checked Then
            ReportType = "S"
        ElseIf RBAge.Checked Then
            ReportType = "A"
        Else
            ' Normative is stored as V, which the load code reaches through its Else branch.
            ReportType = "V"
        End If
        SQL = "Insert into TestProtocols (ProtocolId, Description, ReportType, Description2, NegDescription, PlusDescription, "
        SQL = SQL & "[Module], ProtocolOrder) Values (" & ProtocolId.ToString & ", '" & EnName.Text & "', '" & ReportType & "', "
        ' Disabled boxes store null even if they still hold text. For example, a protocol with no
        ' report saves null for all three texts. Module is always written as 0.
        SQL = SQL + IIf(EnDescription.Enabled, "'" & EnDescription.Text & "'", "null") & ", "
        SQL = SQL + IIf(EnNegative.Enabled, "'" & EnNegative.Text & "'", "null") & ", "
        SQL = SQL + IIf(EnPlus.Enabled, "'" & EnPlus.Text & "'", "null") & ", 0, " & ProtocolOrder.ToString & ")"
        DC.Execute(SQL)
        ' TestOrder is the item's 0-based position in LBSelected, which the load query's order by
        ' TestOrder restores.
        For I = 0 To LBSelected.Items.Count - 1
            TI = LBSelected.Items(I)
            SQL = "Insert into TestProtocolTests (ProtocolId, TestId, TestCode, TestOrder) Values (" & ProtocolId.ToString
            SQL = SQL & ", " & TI.TestId.ToString & ", '" & TI.TestCode & "', " & I.ToString & ")"
            DC.Execute(SQL)
        Next
        Save = True
        Exit Function
    End Function

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        ' The form stays open when validation fails, so the user can correct the input.
        If Save() Then Me.Close()
    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

    Private Sub PBHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBHelp.Click
        AppHelp(Me, "TestsCreateEditProtocol.htm", "B")
    End Sub

    Private Sub PBCustomResults_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBCustomResults.Click
        Dim FM As FmProtocolCustom = New FmProtocolCustom
        ' Saving first makes sure the protocol rows and ProtocolId exist before the custom results
        ' form uses them; if the save fails, that form is not shown.
        If Not Save() Then Exit Sub
        FM.ProtocolId = ProtocolId
        FM.ShowDialog(Me)
    End Sub
End Class
