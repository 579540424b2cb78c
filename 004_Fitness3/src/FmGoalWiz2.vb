' Second step of a goal wizard that lets the user pick an ordered list of tests for a goal and
' then saves it. Load reads the test categories and the tests allowed for the licensed modules
' into one DataSet and binds it to a two-level tree. Buttons and double-clicks move tests from the
' tree into the right-hand list, reorder them and remove them. Next validates the list, rewrites
' the goal and its tests in one transaction, and then opens the third step. CancelFlag and
' BackFlag tell the caller how the step ended.
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinTree


Friend Class FmGoalWiz2
	Inherits System.Windows.Forms.Form
	
	Public GoalName As String = ""
	''' <summary>
	''' Starts True, and only Back or a finished Next clear it, so closing the window any other way
	''' reads as a cancel.
	''' </summary>
	Public CancelFlag As Boolean = True
	Public BackFlag As Boolean = False
	
	''' <summary>
	''' Zero means a new goal. SaveScreen replaces it with the id it creates, and a non-zero value
	''' at load fills the list from stored GoalTests.
	''' </summary>
	Public GoalId As Short = 0
	Public GoalCode As String
	Dim DsTestDataSet As New DataSet
    ''' <summary>
    ''' Supplies the tree's child level and, at save time, the lookup from a test description back
    ''' to its TestId and TestCode.
    ''' </summary>
    Dim DsTests As New CADORecordset
    Dim DsCategories As New CADORecordset

    Private Sub FmGoalWiz2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim SQLCMD As String
        SQLCMD = "Select TestId, TestCode, Tests.Description, SubDescription, Helptext, "
        SQLCMD = SQLCMD & "CalculatorId, UnitId, CategoryId from Tests where "
        SQLCMD = SQLCMD & "([Module] = 0 "
        ' With both flags set, the filter reads "([Module] = 0 or [Module] = 20 or [Module] = 17
        ' )".
        If Security.IsFunctional Then SQLCMD = SQLCMD & "or [Module] = 20 "
        If Security.IsNutrition Then SQLCMD = SQLCMD & "or [Module] = 17 "
        SQLCMD = SQLCMD & ") "

        ' No other tests are needed for Max Meal
        If Security.Title = "Max Meal Plans Premium" Then
            ' This extra condition is appended after the closing parenthesis, so it is ANDed with
            ' the whole module filter.
            SQLCMD = SQLCMD & "and TestId in (2,4,5,6,7,8,26,27) and TestCode = 'E' "
        End If

        SQLCMD = SQLCMD & "order by Description "
        DsTests.Open(SQLCMD, DB)
        DsTests.DataTable.TableName = "Tests"
        DsTestDataSet.Tables.Add(DsTests.DataTable)

        SQLCMD = "Select CategoryId, Description from TestCategories where "
        SQLCMD = SQLCMD & "([Module] = 0 "
        If Security.IsFunctional Then SQLCMD = SQLCMD & "or [Module] = 20 "
        If Security.IsNutrition Then SQLCMD = SQLCMD & "or [Module] = 17 "
        SQLCMD = SQLCMD & ") order by CategoryId"
        DsCategories.Open(SQLCMD, DB)
        DsCategories.DataTable.TableName = "TestCategories"
        DsTestDataSet.Tables.Add(DsCategories.DataTable)

        ' By default the relation also adds constraints. Duplicate CategoryId values among
        ' categories, or tests whose CategoryId has no category, make this Add throw.
        DsTestDataSet.Relations.Add(New DataRelation("Category", DsTestDataSet.Tables("TestCategories").Columns("CategoryId"), DsTestDataSet.Tables("Tests").Columns("CategoryId")))

        TRTests.Reset()
        TRTests.ColumnSettings.AutoFitColumns = AutoFitColumns.None
        TRTests.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        TRTests.ColumnSettings.BorderStyleColumnHeader = Infragistics.Win.UIElementBorderStyle.None
        TRTests.ColumnSettings.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.None
        ' Binding to TestCategories makes categories the root nodes, with their tests as child
        ' nodes through the relation.
        TRTests.SetDataBinding(DsTestDataSet, "TestCategories")
        TRTests.ShowLines = True
        TRTests.ShowRootLines = True
        ' Hides CategoryId at the category level and leaves Description visible.
        TRTests.Nodes.ColumnSetResolved.Columns(0).Visible = False

        ' The child column indexes follow the SELECT order: 0 TestId, 1 TestCode, 2 Description,
        ' through 7 CategoryId. Nodes(0) needs at least one category row.
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(0).Visible = False
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(1).Visible = False
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(2).Visible = True
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(2).LayoutInfo.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.None
        ' Description gets 82% of the tree width, for example 246 pixels when the tree is 300
        ' wide.
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(2).LayoutInfo.MinimumCellSize = New System.Drawing.Size( _
            CInt(TRTests.Width * 0.82), 0)
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(3).Visible = False
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(4).Visible = False
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(5).Visible = False
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(6).Visible = False
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(7).Visible = False

        TRTests.Nodes(0).Nodes.Override.ShowExpansionIndicator = ShowExpansionIndicator.CheckOnDisplay

        ' Runs after the tree is built, so the stored tests appear in the right-hand list.
        If GoalId <> 0 Then GetGoalTests()
    End Sub

    Private Sub TRTests_AfterExpand(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles TRTests.AfterExpand
        ' Expanding one node also opens every descendant that has children.
        If e.TreeNode.HasNodes Then e.TreeNode.ExpandAll(ExpandAllType.OnlyNodesWithChildren)
    End Sub

	Private Sub LBSelected_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LBSelected.DoubleClick
		PBLeft_Click(PBLeft, New System.EventArgs())
	End Sub

	Private Sub TRTests_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TRTests.DoubleClick
		PBRight_Click(PBRight, New System.EventArgs())
	End Sub

	Private Sub PBBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBBack.Click
		' Clearing CancelFlag as well lets the caller tell going back apart from cancelling.
		BackFlag = True
		CancelFlag = False
		Me.Close()
	End Sub
	
	Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
		CancelFlag = True
		Me.Close()
	End Sub
	
	Private Sub PBDownTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDownTest.Click
		Dim Temp As String
		
		If LBSelected.SelectedIndex = - 1 Then
			MsgBox("Select a Test on the right to move it.", MsgBoxStyle.OkOnly, Security.Title)
		ElseIf LBSelected.SelectedIndex = LBSelected.Items.Count - 1 Then 
			MsgBox("The Test is already at the bottom of the list.", MsgBoxStyle.OkOnly, Security.Title)
		Else
			' Swaps the selected item with the one below. For A,B,C with A selected, B is removed
			' to give A,C and then inserted at index 0, giving B,A,C.
			Temp = LBSelected.Items(LBSelected.SelectedIndex + 1).ToString
			LBSelected.Items.RemoveAt((LBSelected.SelectedIndex + 1))
			LBSelected.Items.Insert(LBSelected.SelectedIndex, Temp)
		End If
	End Sub
	
	Private Sub PBLeft_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBLeft.Click
		If LBSelected.SelectedIndex = - 1 Then
			MsgBox("Select a Test on the right to remove it.", MsgBoxStyle.OkOnly, Security.Title)
		Else
			LBSelected.Items.RemoveAt(LBSelected.SelectedIndex)
			' Reselects the first item so that repeated removals keep working.
			If LBSelected.Items.Count > 0 Then LBSelected.SelectedIndex = 0
		End If
	End Sub
	
	Private Sub PBNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBNext.Click
		Dim GoalWiz3 As New FmGoalWiz3
		
		' Saving happens before the third step opens, so the goal already exists in the database
		' even if that step is cancelled.
		If ValidScreen() Then
			SaveScreen()
			GoalWiz3.GoalId = GoalId
			GoalWiz3.GoalCode = GoalCode
			GoalWiz3.ShowDialog(Me)
			
			If GoalWiz3.CancelFlag Then
				CancelFlag = True
				Me.Close()
			ElseIf Not GoalWiz3.BackFlag Then
				CancelFlag = False
				Me.Close()
            End If
		End If
		' Reached whether or not the dialog was shown.
		GoalWiz3.Dispose()
	End Sub
	
    Private Sub PBRight_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBRight.Click
        Dim I As Short

        ' An active node with no parent is a category, and only test nodes can be added.
        If (TRTests.ActiveNode Is Nothing) OrElse (TRTests.ActiveNode.Parent Is Nothing) Then
            MsgBox("Select a Test on the left to move it.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            For I = 0 To LBSelected.Items.Count - 1
                ' Duplicates are detected by the displayed description text in cell 2.
                If LBSelected.Items(I) = TRTests.ActiveNode.Cells(2).Text Then
                    MsgBox("The Test has already been selected.", MsgBoxStyle.OkOnly, Security.Title)
                    Exit Sub
                End If
            Next
            LBSelected.Items.Add(TRTests.ActiveNode.Cells(2).Text)
        End If
    End Sub
	
	Private Sub PBUpTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBUpTest.Click
		Dim Temp As String
		
		If LBSelected.SelectedIndex = - 1 Then
			MsgBox("Select a Test on the right to move it.", MsgBoxStyle.OkOnly, Security.Title)
		ElseIf LBSelected.SelectedIndex = 0 Then 
			MsgBox("The Test is already at the top of the list.", MsgBoxStyle.OkOnly, Security.Title)
		Else
			Temp = LBSelected.Items(LBSelected.SelectedIndex - 1).ToString
			LBSelected.Items.RemoveAt((LBSelected.SelectedIndex - 1))
			' The insert index is read after the removal, so the item that was above is placed
			' right after the selected item.
			LBSelected.Items.Insert((LBSelected.SelectedIndex + 1), Temp)
		End If
	End Sub
	
	Function ValidScreen() As Boolean
		Dim rsValid As New CADORecordset
		
		' A goal needs at least one test.
		If LBSelected.Items.Count < 1 Then
			MsgBox("Select at least one Test for this Goal. If the Test does not exist, create a Test using the Add Test button.", MsgBoxStyle.OkOnly, Security.Title)
			ValidScreen = False
		Else
			ValidScreen = True
		End If
	End Function

	Function SaveScreen() As Boolean
        Dim rsGoal As New CADORecordset, GoalTrans As OleDbTransaction, I, NewGoalId As Short
        Dim TestQry As String


        ' Get the GoalCode
        If GoalCode = "" Then GoalCode = IIf(GetReg("Master", "False") = "True", "E", "U")

        ' Begin transaction
        GoalTrans = DB.BeginTransaction
        ' The delete, the goal insert and the test inserts all share GoalTrans. Any failure rolls
        ' all of them back and rethrows to the click handler.
        Try

            ' Delete the existing Goal Tests
            If GoalId > 0 Then
                ' An existing goal keeps its Goals row. Its tests are wiped and rewritten in full
                ' from the list.
                TestQry = "Delete from GoalTests where GoalId = " & CStr(GoalId) & " and GoalCode = '"
                TestQry = TestQry & GoalCode & "'"
                DC.Execute(TestQry, GoalTrans)
            Else
                ' New ids are numbered per GoalCode. A maximum of 7 gives 8, and a NULL maximum,
                ' when no goals exist yet, gives 1.
                TestQry = "Select Max(GoalId) from Goals where GoalCode = '" & GoalCode & "'"
                rsGoal.Open(TestQry, DB, GoalTrans)
                If IsDBNull(rsGoal.Fields(0).Value) Then
                    NewGoalId = 1
                Else
                    NewGoalId = rsGoal.Fields(0).Value + 1
                End If
                TestQry = "Insert into Goals (GoalId, GoalCode, Deleted, CreateDate, Description, [Module]) "
                ' A fixed format with the invariant culture keeps the stored date text independent
                ' of the user's regional settings.
                TestQry = TestQry & "Values (" & CStr(NewGoalId) & ",'" & GoalCode & "',0,'" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','"
                ' Single quotes in the goal name are doubled so the SQL literal stays intact.
                TestQry = TestQry & Replace(GoalName, "'", "''") & "', 0)"
                DC.Execute(TestQry, GoalTrans)
                ' Storing the new id makes a later save, after coming back from step three, update
                ' this goal instead of creating another one.
                GoalId = CStr(NewGoalId)
            End If

            ' Insert the Goal Tests
            For I = 0 To CShort(LBSelected.Items.Count - 1)
                DsTests.MoveFirst()
                ' Each list entry is matched back to its test row by description, with quotes
                ' doubled for the filter expression.
                DsTests.FindandMove("Description = '" & Replace(LBSelected.Items(I).ToString, "'", "''") & "'")
                TestQry = "Insert into GoalTests (GoalId, GoalCode, TestId, TestCode, TestOrder) Values ("
                ' GoalId has already been assigned for new goals, so the IIf yields GoalId in both
                ' paths.
                TestQry = TestQry & IIf(GoalId = 0, NewGoalId, GoalId) & ",'" & GoalCode & "',"
                TestQry = TestQry & DsTests.Fields("TestId").Value & ",'"
                TestQry = TestQry & DsTests.Fields("TestCode").Value & "', "
                ' TestOrder is the zero-based list position, and GetGoalTests sorts by it to
                ' restore the order.
                TestQry = TestQry & CStr(I) & ")"
                DC.Execute(TestQry, GoalTrans)
            Next

            ' Commit
            GoalTrans.Commit()
        Catch
            GoalTrans.Rollback()
            Throw
        Finally
            GoalTrans.Dispose()
        End Try

        Return True
	End Function
	
	Function GetGoalTests() As Boolean
		Dim rsGetTests As New CADORecordset
        Dim Qry As String

        Qry = "Select Description from Tests, GoalTests where "
        Qry = Qry & "Tests.TestId = "
        ' Tests are keyed by TestId together with TestCode, so the join matches on both.
        Qry = Qry & "GoalTests.TestId and Tests.TestCode = GoalTests.TestCode and "
        Qry = Qry & "GoalTests.GoalId = " & CStr(GoalId) & " and GoalTests.GoalCode = '"
        Qry = Qry & GoalCode & "' order by TestOrder"

        rsGetTests.Open(Qry, DB)
		' Cleared first so that loading replaces the list contents instead of appending to them.
		LBSelected.Items.Clear()
		Do Until rsGetTests.EOF
			LBSelected.Items.Add(rsGetTests.Fields("Description").Value)
			rsGetTests.MoveNext()
		Loop 
		rsGetTests.Close()

		Return True
	End Function
End Class
