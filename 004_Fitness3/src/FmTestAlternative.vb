' Lets the user build an ordered list of alternative tests for one primary test and stores them as
' one group in TestAlternative. Load finds the existing group through the primary row, lists its
' other members in TestOrder, and binds every test the enabled modules allow into a category tree.
' The arrow buttons and double-click move tests from the tree to the list, reorder them or remove
' them, and each edit sets Changed so closing asks first. OK rewrites the whole group: the primary
' row gets order 0, then each listed test gets 1, 2, and so on, matched back to its row by
' description.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree

Public Class FmTestAlternative
    ''' <summary>
    ''' TestId and TestCode together identify the primary test, and must be set with TestName before
    ''' the form loads, because Load reads all three.
    ''' </summary>
    Public TestId As Int64
    Public TestCode As String
    Public TestName As String

    ''' <summary>
    ''' Holds the Tests and TestCategories tables, related by CategoryId, so the tree can show tests
    ''' under their category.
    ''' </summary>
    Dim DsTestDataSet As New DataSet
    Dim DsTests As New CADORecordset
    Dim DsCategories As New CADORecordset

    ''' <summary>
    ''' -1 means the primary test has no group yet. Load takes it from the existing primary row, and
    ''' PBOk allocates a new number while it is still -1.
    ''' </summary>
    Dim GroupId As Short = -1

    ''' <summary>
    ''' Every edit sets this, and both save paths clear it just before closing, so FormClosing
    ''' prompts only for unsaved edits.
    ''' </summary>
    Dim Changed As Boolean = False

    Private Sub FmTestAlternative_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Answering No cancels the close, whether it came from Cancel, the window button or
        ' elsewhere.
        If Changed AndAlso MsgBox("Changes have been made, are you sure you want to close?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then
            e.Cancel = True
        End If
    End Sub

    Private Sub FmTestAlternative_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Retrieve Current Tests
        Dim Rs As New CADORecordset
        Dim Sql As String

        LTest.Text = "Select alternative tests for " & TestName & ":"

        ' TestId is numeric and is appended directly, while quotes in TestCode are doubled so the
        ' string literal stays intact.
        Sql = "Select GroupId from TestAlternative where Primary = True and TestId = " & TestId.ToString
        Sql &= " and TestCode = '" & Replace(TestCode, "'", "''") & "' "

        Rs.Open(Sql, DB)

        ' With no primary row, GroupId stays -1 and the list starts empty.
        If Not Rs.EOF Then
            GroupId = Rs.Fields("GroupId").value
            Rs.Close()

            Sql = "Select TestAlternative.TestId, TestAlternative.TestCode, Description, TestOrder from TestAlternative, "
            Sql &= "Tests where Tests.TestId = TestAlternative.TestId and Tests.TestCode = TestAlternative.TestCode "
            ' Only descriptions go into the list, so PBOk later maps each one back to its TestId
            ' and TestCode by description.
            Sql &= "and Primary = False and GroupId = " & GroupId.ToString & " order by TestOrder "

            Rs.Open(Sql, DB)

            Do While Not Rs.EOF
                LBSelected.Items.Add(Rs.Fields("Description").value)
                Rs.MoveNext()
            Loop

            Rs.Close()
        Else
            Rs.Close()
        End If

        ' Reset drops the old tables and the relation as well as the rows, so the tables and
        ' relation added below start from an empty schema.
        DsTestDataSet.Clear()
        DsTestDataSet.Reset()

        Sql = "Select TestId, TestCode, Tests.Description, SubDescription, Helptext, "
        Sql &= "CalculatorId, UnitId, CategoryId from Tests where "
        ' For one specific application title, only a fixed set of TestIds with code 'E' is
        ' offered.
        If Security.Title = "Max Meal Plans Premium" Then Sql &= "TestId in (2,4,5,6,7,8,26,27) and TestCode = 'E' and "
        ' The parentheses keep the module ORs from escaping the earlier ANDs. With both flags set,
        ' the filter reads "([Module] = 0 or [Module] = 20 or [Module] = 17 )".
        Sql &= "([Module] = 0 "

        If Security.IsFunctional Then Sql &= "or [Module] = 20 "
        If Security.IsNutrition Then Sql &= "or [Module] = 17 "

        Sql &= ") "
        Sql &= "order by Description "

        DsTests.Open(Sql, DB)

        DsTests.DataTable.TableName = "Tests"
        DsTestDataSet.Tables.Add(DsTests.DataTable)

        Sql = "Select CategoryId, Description from TestCategories where [Module] = 0 "

        If Security.IsFunctional Then Sql &= "or [Module] = 20 "
        If Security.IsNutrition Then Sql &= "or [Module] = 17 "

        Sql &= "order by CategoryId"

        DsCategories.Open(Sql, DB)
        DsCategories.DataTable.TableName = "TestCategories"
        DsTestDataSet.Tables.Add(DsCategories.DataTable)

        ' Binding to TestCategories turns this relation into child nodes. With the default
        ' constraints, every loaded test's CategoryId must exist among the loaded categories, or
        ' Add fails.
        DsTestDataSet.Relations.Add(New DataRelation("Category", _
        DsTestDataSet.Tables("TestCategories").Columns("CategoryId"), _
         DsTestDataSet.Tables("Tests").Columns("CategoryId")))

        TRTests.Reset() ' Clear any stale settings
        With TRTests.ColumnSettings
            .AutoFitColumns = AutoFitColumns.None
            .BorderStyleCell = UIElementBorderStyle.None
            .BorderStyleColumnHeader = UIElementBorderStyle.None
            .LabelPosition = UltraWinTree.NodeLayoutLabelPosition.None
        End With
        TRTests.SetDataBinding(DsTestDataSet, "TestCategories")
        TRTests.ShowLines = True
        TRTests.ShowRootLines = True

        ' At the root level, column 0 is CategoryId and is hidden, leaving the category
        ' description shown.
        TRTests.Nodes.ColumnSetResolved.Columns(0).Visible = False
        TRTests.NodeLevelOverrides(1).ShowExpansionIndicator = UltraWinTree.ShowExpansionIndicator.CheckOnDisplay
        ' Reaches the child column set through the first category node, so at least one category
        ' must be loaded. The indexes follow the Tests select order: 0 TestId, 1 TestCode, 2
        ' Description (the only visible one), and 3 to 7 the rest.
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(0).Visible = False
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(1).Visible = False
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(2).Visible = True
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(2).LayoutInfo.LabelPosition = UltraWinTree.NodeLayoutLabelPosition.None
        ' For example, a 400-pixel tree gives the description cell at least 328 pixels.
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(2).LayoutInfo.MinimumCellSize = New Size(CInt(TRTests.Width * 0.82), 0)
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(3).Visible = False
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(4).Visible = False
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(5).Visible = False
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(6).Visible = False
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(7).Visible = False

        TRTests.Nodes.ColumnSetResolved.Columns(1).LayoutInfo.MinimumCellSize = New Size(CInt(TRTests.Width * 0.75), 0)

    End Sub

    Private Sub PBUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBUp.Click
        Dim S As String

        If LBSelected.SelectedIndex = -1 Then
            MsgBox("Select a Test on the right to move it.", , Security.Title)
        ElseIf LBSelected.SelectedIndex = 0 Then
            MsgBox("The Test is already at the top of the list.", , Security.Title)
        Else
            ' Takes the item above the selection and reinserts it just below the selected item, so
            ' the two swap places.
            S = LBSelected.Items.Item(LBSelected.SelectedIndex - 1).ToString
            LBSelected.Items.RemoveAt(LBSelected.SelectedIndex - 1)
            LBSelected.Items.Insert(LBSelected.SelectedIndex + 1, S)
            Changed = True
        End If
    End Sub

    Private Sub PBDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBDown.Click
        Dim S As String

        If LBSelected.SelectedIndex = -1 Then
            MsgBox("Select a Test on the right to move it.", , Security.Title)
        ElseIf LBSelected.SelectedIndex = LBSelected.Items.Count - 1 Then
            MsgBox("The Test is already at the bottom of the list.", , Security.Title)
        Else
            ' Removes the item below and reinserts it at the selection's index, so the selected
            ' item moves down one place.
            S = LBSelected.Items.Item(LBSelected.SelectedIndex + 1).ToString
            LBSelected.Items.RemoveAt(LBSelected.SelectedIndex + 1)
            LBSelected.Items.Insert(LBSelected.SelectedIndex, S)
            Changed = True
        End If
    End Sub

    Private Sub PBRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRight.Click
        Dim X As Int16

        ' A node with no parent is a category, and only test nodes under a category can be added.
        If TRTests.ActiveNode Is Nothing OrElse TRTests.ActiveNode.Parent Is Nothing Then
            MsgBox("Select a Test on the left to move it.", , Security.Title)
        Else
            'Make sure that the test was not already selected
            X = 0
            ' Duplicates are found by description text, the same key PBOk uses to find the test
            ' again.
            Do While X <> LBSelected.Items.Count
                If LBSelected.Items.Item(X) = TRTests.ActiveNode.Cells(2).Text Then
                    MsgBox("The Test has already been selected.", , Security.Title)
                    Exit Sub
                End If
                X += 1
            Loop

            ' Cells 0 and 1 hold the active test's TestId and TestCode, and both must match for
            ' the test to be the primary itself.
            If TRTests.ActiveNode.Cells(0).Value = TestId And TRTests.ActiveNode.Cells(1).Text = TestCode Then
                MsgBox("A test can not be an alternative for itself.", , Security.Title)
                Exit Sub
            End If
            LBSelected.Items.Add(TRTests.ActiveNode.Cells(2).Text)
            Changed = True
        End If
    End Sub

    Private Sub PBLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBLeft.Click
        If LBSelected.SelectedIndex = -1 Then
            MsgBox("Select a Test on the right to remove it.", , Security.Title)
        Else
            LBSelected.Items.RemoveAt(LBSelected.SelectedIndex)

            'Set index to zero if list still has an item
            If LBSelected.Items.Count > 0 Then
                ' Selecting the first remaining item lets repeated clicks keep removing without
                ' reselecting.
                LBSelected.SelectedIndex = 0
            End If
            Changed = True
        End If
    End Sub

    Private Sub TRTests_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TRTests.DoubleClick
        ' Reuses the add button's checks, so double-clicking a category node or a duplicate is
        ' refused the same way.
        PBRight_Click(Me, Nothing)
    End Sub

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        Dim Rs As New CADORecordset
        Dim Sql As String
        Dim X As Int16
        Dim S As DataRow

        ' With an empty list and no existing group, nothing is stored.
        If LBSelected.Items.Count = 0 And GroupId = -1 Then
            MsgBox("Unable to save alternative tests because none are selected. Please select test.", , Security.Title)
        Else
            If LBSelected.Items.Count = 0 Then
                If MsgBox("Are you sure you want to remove all alternatives?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then Exit Sub

                ' Removing every alternative deletes the whole group, its primary row included.
                Sql = "Delete from TestAlternative where GroupId = " & GroupId.ToString
                DC.Execute(Sql)
                Changed = False
                Me.Close()
                Exit Sub
            End If

            If GroupId = -1 Then
                ' The new group number is one above the largest in use, so a maximum of 7 gives 8.
                ' An empty table or a null maximum gives 1.
                Sql = "Select Max(GroupId) from TestAlternative"
                Rs.Open(Sql, DB)
                If Rs.EOF OrElse IsDBNull(Rs.Fields(0).Value) Then
                    GroupId = 1
                Else
                    GroupId = Rs.Fields(0).Value + 1
                End If
            Else
                ' An existing group is deleted and written again rather than updated in place.
                Sql = "Delete from TestAlternative where GroupId = " & GroupId.ToString
                DC.Execute(Sql)
            End If

            Sql = "Insert into TestAlternative (GroupId, TestId, TestCode, [Primary], TestOrder) Values ("
            Sql &= GroupId.ToString & ", " & TestId.ToString & ", '" & Replace(TestCode, "'", "''") & "', True, 0)"
            DC.Execute(Sql)

            Sql = "Select Description, TestId, TestCode from Tests"
            Rs.Open(Sql, DB)

            For X = 0 To LBSelected.Items.Count - 1
                ' Rewinds before each lookup so every description is searched from the first row.
                Rs.MoveFirst()

                S = Rs.Find("Description = '" & Replace(LBSelected.Items(X).ToString, "'", "''") & "'")
                ' A description with no match inserts nothing, so that test drops out of the
                ' group.
                If Not S Is Nothing Then
                    Sql = "Insert into TestAlternative (GroupId, TestId, TestCode, [Primary], TestOrder) Values ("
                    Sql &= GroupId.ToString & ", " & S("TestId").ToString & ", '" & Replace(S("TestCode").ToString, "'", "''") & "', False, "
                    ' List index 0 is stored as TestOrder 1, and Load's order by TestOrder
                    ' restores the same sequence.
                    Sql &= (X + 1).ToString & ")"
                    DC.Execute(Sql)

                End If
            Next

            Rs.Close()
            ' Cleared before Close so FormClosing does not ask about changes that were just saved.
            Changed = False
            Me.Close()
        End If
    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        AppHelp(Me, "Editing_Tests.htm", "F")
    End Sub

End Class
