' Maintains goals and what is linked to them: a tree of goals, the ordered tests for the selected
' goal, and the ordered exercises for that goal. RefreshGoals fills the goal tree. Selecting a
' goal loads its tests into LBTests and its exercises through PopulateExercises. Reordering or
' removing tests, and reordering exercises, only set the TestChanged or ExerciseChanged flags.
' SaveTests and SaveExercise write those pending edits before the selection changes, before child
' dialogs open, on OK and on close. Goal, exercise and test node keys are a one-character code
' followed by a number, and every handler splits them with Substring(0, 1) and Substring(1).
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Infragistics.Win.UltraWinTree
Friend Class FmGoals
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Holds the goal list together with each goal's count of linked exercise groups; it is
	''' reopened on every refresh.
	''' </summary>
	Dim DsGoals As New CADORecordset
	''' <summary>
	''' Holds the tests of the active goal. SaveTests also uses it to turn list descriptions back
	''' into TestId and TestCode, so it must still hold that goal's rows when saving.
	''' </summary>
	Dim DsTests As New CADORecordset
	Dim DsExercises As New CADORecordset
	
	''' <summary>
	''' Dirty flags. While a flag is True, the list on screen differs from the database and is
	''' written by SaveTests or SaveExercise at the next save point.
	''' </summary>
	Dim TestChanged As Boolean
	Dim ExerciseChanged As Boolean
	
	''' <summary>
	''' Rebuilds the goal tree from the database and tries to keep the same goal active. It always
	''' returns True.
	''' </summary>
	Public Function RefreshGoals() As Boolean
		
		Dim I As UltraTreeNode
		Dim sGoal As String
		Dim SaveGoal As String = ""
		
		' The key is captured before Nodes.Clear, because clearing discards the active node.
		If Not TRGoals.ActiveNode Is Nothing Then
			SaveGoal = TRGoals.ActiveNode.Key
		End If
		
		Dim sSelect As String
		' The LEFT JOIN keeps goals with no exercise groups, so Count gives 0 for them. The Module
		' filter always allows 0 and adds 20 and 17 by permission; with both permissions it reads
		' "([Module] = 0 or [Module] = 20 or [Module] = 17 )".
		sSelect = "SELECT Goals.GoalId, Goals.GoalCode, "
		sSelect = sSelect & "Count(ExerciseGroups.Exercise_Counter) AS ExerciseCount, "
		sSelect = sSelect & "Goals.Description From Goals LEFT JOIN ExerciseGroups ON "
		sSelect = sSelect & "Goals.GoalId = ExerciseGroups.GoalId And "
		sSelect = sSelect & "Goals.GoalCode = ExerciseGroups.GoalCode where "
		sSelect = sSelect & "([Module] = 0 "
		If Security.IsFunctional Then
			sSelect = sSelect & "or [Module] = 20 "
		End If
		If Security.IsNutrition Then
			sSelect = sSelect & "or [Module] = 17 "
		End If
		sSelect = sSelect & ") GROUP BY Goals.GoalId, Goals.GoalCode, Goals.Description order by Description "
		DsGoals.Open(sSelect, DB)
		
		TRGoals.Nodes.Clear()
		Do While Not DsGoals.EOF
			' The key is the code plus the id, for example "E" and 12 give "E12". Other methods
			' take only the first character as the code, so codes must be one character long.
			sGoal = DsGoals.Fields("GoalCode").value & DsGoals.Fields("GoalId").value.ToString
			I = TRGoals.Nodes.Add(sGoal, DsGoals.Fields("Description").value)
			' Goals without any linked exercise are shown in red. They turn black again once
			' exercises are added and the tree is refreshed.
			If DsGoals.Fields("ExerciseCount").value = 0 Then
				I.Override.NodeAppearance.ForeColor = Color.Red
			End If
			DsGoals.MoveNext()
		Loop 
		' Restores the previously active goal by its key. The node is only marked selected if one
		' is found.
		TRGoals.ActiveNode = FindNode(TRGoals.Nodes, SaveGoal)
		If Not TRGoals.ActiveNode Is Nothing Then TRGoals.ActiveNode.Selected = True
		
		Return True
		
	End Function
	
	
	''' <summary>
	''' Loads the goals and starts both flags clear, so nothing is saved unless the user makes an
	''' edit.
	''' </summary>
	Private Sub FmGoals_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		
		RefreshGoals()
		TestChanged = False
		ExerciseChanged = False
		
	End Sub
	
	''' <summary>
	''' Pending edits are flushed before the recordsets are closed, because SaveTests still reads
	''' DsTests.
	''' </summary>
	Private Sub FmGoals_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		If TestChanged Then
			SaveTests()
		End If
		If ExerciseChanged Then
			SaveExercise()
		End If
		DsGoals.Close()
		DsTests.Close()
		DsExercises.Close()
	End Sub
	
	''' <summary>
	''' Pending edits are saved here so they belong to the goal being left, before AfterSelect
	''' reloads the lists for the new goal.
	''' </summary>
	Private Sub TRGoals_BeforeSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.BeforeSelectEventArgs) Handles TRGoals.BeforeSelect
		
		If TestChanged Then
			SaveTests()
		End If
		If ExerciseChanged Then
			SaveExercise()
		End If
		
	End Sub
	
	''' <summary>
	''' Loads the selected goal's tests into LBTests in TestOrder, using the same Module filter as
	''' RefreshGoals, and then loads its exercises.
	''' </summary>
	Private Sub TRGoals_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TRGoals.AfterSelect
		
		Dim GoalCode As String
		Dim GoalId As Short
		
		' For example, key "U7" gives GoalId 7 and GoalCode "U".
		GoalId = CShort(TRGoals.ActiveNode.Key.Substring(1))
		GoalCode = TRGoals.ActiveNode.Key.Substring(0, 1)
		
		
		LBTests.Items.Clear()
        Dim sSelect As String
		sSelect = "Select Tests.TestId, Tests.TestCode, Description from Tests, GoalTests where "
		sSelect = sSelect & "Tests.TestId = GoalTests.TestId and Tests.TestCode = GoalTests.TestCode "
		sSelect = sSelect & "and GoalId = " & GoalId.ToString & " and GoalCode = '"
		sSelect = sSelect & GoalCode & "' and "
		sSelect = sSelect & "([Module] = 0 "
		If Security.IsFunctional Then
			sSelect = sSelect & "or [Module] = 20 "
		End If
		If Security.IsNutrition Then
			sSelect = sSelect & "or [Module] = 17 "
		End If
        sSelect = sSelect & ") order by TestOrder"
        DsTests.Open(sSelect, DB)
		Do While Not DsTests.EOF
			' Only descriptions go into the list. SaveTests finds each row again by description,
			' so descriptions must be unique within a goal for the right test to be stored.
			LBTests.Items.Add(DsTests.Fields("Description").Value)
			DsTests.MoveNext()
		Loop 
		
		PopulateExercises()
		
	End Sub
	
	''' <summary>
	''' Replaces all GoalTests rows of the active goal with the current LBTests contents. The old
	''' rows are deleted and new ones inserted in one transaction.
	''' </summary>
	Public Function SaveTests() As Boolean
		
		Dim GoalCode As String
		Dim GoalId As Short
		
		GoalId = CShort(TRGoals.ActiveNode.Key.Substring(1))
		GoalCode = TRGoals.ActiveNode.Key.Substring(0, 1)
		
		Dim iCount As Short
		Dim sExec As String
		
        Dim DBTran As OleDb.OleDbTransaction
        DBTran = DB.BeginTransaction()

        Try
            sExec = "Delete from GoalTests where GoalId = " & GoalId.ToString
            sExec = sExec & " and GoalCode = '" & GoalCode & "'"
            DC.Execute(sExec, DBTran)
            For iCount = 0 To LBTests.Items.Count - 1
                ' Each lookup starts from the first row, so a description earlier in the recordset
                ' than the last match is still found.
                DsTests.MoveFirst()
                ' Single quotes are doubled, so a description such as "Pushups 'max'" matches as a
                ' literal in the find expression.
                DsTests.FindandMove("Description = '" & Replace(CStr(LBTests.Items.Item(iCount)), "'", "''") & "'")
                sExec = "Insert into GoalTests (GoalId, GoalCode, TestId, TestCode, TestOrder) "
                sExec = sExec & "Values (" & GoalId.ToString & ", '" & GoalCode
                sExec = sExec & "', " & DsTests.Fields("TestId").Value
                sExec = sExec & ", '" & DsTests.Fields("TestCode").Value
                ' The list position becomes TestOrder, 0 for the top item, so AfterSelect's "order
                ' by TestOrder" shows the same sequence again.
                sExec = sExec & "', " & iCount & ")"
                DC.Execute(sExec, DBTran)
            Next
            DBTran.Commit()
        Catch
            DBTran.Rollback()
            Throw
        End Try

        TestChanged = False
        Return True

    End Function
	
	
	''' <summary>
	''' Reloads TRExercise for the active goal, ordered by ExerciseOrder. Exercises are joined to
	''' Picture with an inner join, so only exercises with a Picture row appear. Alternatives are
	''' counted through a LEFT JOIN.
	''' </summary>
	Public Function PopulateExercises() As Boolean
		
		Dim GoalCode As String
		Dim GoalId As Short
		
		GoalId = CShort(TRGoals.ActiveNode.Key.Substring(1))
		GoalCode = TRGoals.ActiveNode.Key.Substring(0, 1)
        Dim ExerciseKey As String
        Dim ExerciseDescription As String
		Dim I As UltraTreeNode
		
        TRExercise.Nodes.Clear()
		Dim sSelect As String
        sSelect = "SELECT Exercise.Exercise_Counter, Exercise.Exercise_Code, "
        sSelect = sSelect & "Exercise.Exercise_Description, Exercise.CommonName, "
        sSelect = sSelect & "Picture.Picture, Picture.Alignment, "
        sSelect = sSelect & "Count(ExerciseAlternative.Exercise_Counter) AS ExerciseCount, "
        sSelect = sSelect & "Min(ExerciseAlternative.Primary) As PrimaryMin, "
        sSelect = sSelect & "ExerciseGroups.ExerciseOrder FROM ((Exercise INNER JOIN Picture "
		sSelect = sSelect & "ON (Exercise.Exercise_Code = Picture.Exercise_Code) AND "
		sSelect = sSelect & "(Exercise.Exercise_Counter = Picture.Exercise_Counter)) INNER JOIN "
        sSelect = sSelect & "ExerciseGroups ON (Exercise.Exercise_Code = "
		sSelect = sSelect & "ExerciseGroups.Exercise_Code) AND (Exercise.Exercise_Counter = "
		sSelect = sSelect & "ExerciseGroups.Exercise_Counter)) LEFT JOIN ExerciseAlternative ON "
		sSelect = sSelect & "(Exercise.Exercise_Code = ExerciseAlternative.Exercise_Code) AND "
		sSelect = sSelect & "(Exercise.Exercise_Counter = ExerciseAlternative.Exercise_Counter) "
        sSelect = sSelect & "where ExerciseGroups.GoalId = " & GoalId.ToString & " and "
        sSelect = sSelect & "ExerciseGroups.GoalCode = '" & GoalCode & "' "
		sSelect = sSelect & "GROUP BY Exercise.Exercise_Counter, "
        sSelect = sSelect & "Exercise.Exercise_Code, Exercise.Exercise_Description, "
        sSelect = sSelect & "Exercise.CommonName, Picture.Picture, Picture.Alignment, "
        sSelect = sSelect & "ExerciseGroups.ExerciseOrder order by ExerciseGroups.ExerciseOrder"
        DsExercises.Open(sSelect, DB)

        Do While Not DsExercises.EOF
			' The registry setting ExerciseCommon, defaulting to "True", chooses the common name
			' whenever one is present. Otherwise the full description is used.
			If GetReg("ExerciseCommon", "True") = "True" And Len(DsExercises.Fields("CommonName").Value) > 0 Then
				ExerciseDescription = DsExercises.Fields("CommonName").Value
			Else
				ExerciseDescription = DsExercises.Fields("Exercise_Description").Value
			End If
            ' The exercise key is the trimmed code plus the counter, for example "A" and 15 give
            ' "A15". SaveExercise and the delete handler split it back on the first character.
            ExerciseKey = Trim(DsExercises.Fields("Exercise_Code").Value) & Trim(DsExercises.Fields("Exercise_Counter").Value)
			
			I = TRExercise.Nodes.Add(ExerciseKey, ExerciseDescription)
			' An exercise is bold only when it has at least one alternative row and PrimaryMin
			' converts to True.
			If (DsExercises.Fields("ExerciseCount").Value > 0) AndAlso DsExercises.Fields("PrimaryMin").Value Then
				I.Override.NodeAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
			End If
			DsExercises.MoveNext()
		Loop 
		' The tree now matches the stored order, so any earlier unsaved reordering is no longer
		' pending.
		ExerciseChanged = False
		
		Return True
		
	End Function
	
    ''' <summary>
    ''' Rewrites ExerciseGroups for the active goal from the tree order. The statements run without
    ''' a transaction.
    ''' </summary>
    Public Function SaveExercise() As Boolean

        Dim ExerciseCode As String
        Dim ExerciseId As Short
        Dim I As UltraTreeNode

        Dim GoalId As Short = CShort(TRGoals.ActiveNode.Key.Substring(1))
        Dim GoalCode As String = TRGoals.ActiveNode.Key.Substring(0, 1)

        Dim sExec As String = "Delete from ExerciseGroups where GoalId = " & GoalId.ToString
        sExec = sExec & " and GoalCode = '" & GoalCode & "'"
        DC.Execute(sExec)
        ' With no nodes, only the delete runs, and the goal is left with no exercises, so it shows
        ' red after the next refresh.
        If TRExercise.Nodes.Count > 0 Then
            ' The enumerator walks the nodes in display order, so I.Index gives 0, 1, 2 and these
            ' become ExerciseOrder.
            Dim S As NodeEnumerator = TRExercise.Nodes.GetEnumerator()
            Do While S.MoveNext
                I = S.Current
                ExerciseId = CShort(I.Key.Substring(1))
                ExerciseCode = I.Key.Substring(0, 1)
                sExec = "Insert into ExerciseGroups (GoalId, GoalCode, Exercise_Counter, Exercise_Code, "
                sExec = sExec & "ExerciseOrder) values (" & GoalId.ToString & ", '" & GoalCode
                sExec = sExec & "', " & ExerciseId.ToString & ", '" & ExerciseCode & "', " & I.Index & ")"
                DC.Execute(sExec)
            Loop
        End If

        ExerciseChanged = False
        Return True

    End Function

    ''' <summary>
    ''' Opens FmTests to create a goal with a GoalCode but no GoalId. The code is "E" when the
    ''' registry value Master is "True" and "U" otherwise.
    ''' </summary>
    Private Sub PBAddGoal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddGoal.Click

        Dim FmTests As New FmTests

        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may add Goals.")
            Exit Sub
        End If

        If GetReg("Master", "False") = "True" Then
            FmTests.GoalCode = "E"
        Else
            FmTests.GoalCode = "U"
        End If
        FmTests.ShowDialog(Me)
        ' Any pending test edits are written before the tree is reloaded.
        If TestChanged Then
			SaveTests()
		End If
		
		RefreshGoals()
		
	End Sub
	
	''' <summary>
	''' Opens FmTests for the active goal. Pending test edits are saved first, so the dialog works
	''' with the stored rows.
	''' </summary>
	Private Sub PBEditGoal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBEditGoal.Click
		
		
		Dim FmTests As New FmTests
		
		If TRGoals.ActiveNode Is Nothing Then
			MsgBox("Select a Goal before editing.",  , Security.Title)
			Exit Sub
		End If
		
		FmTests.GoalId = CShort(TRGoals.ActiveNode.Key.Substring(1))
		FmTests.GoalCode = TRGoals.ActiveNode.Key.Substring(0, 1)
		If TestChanged Then
			SaveTests()
		End If
		FmTests.ShowDialog(Me)
		
		RefreshGoals()
		
	End Sub
	
	''' <summary>
	''' Deletes a goal and its test and exercise links, but only when no client uses it.
	''' </summary>
	Private Sub PBDeleteGoal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDeleteGoal.Click
		
		
		Dim DsGoal As New CADORecordset
		Dim GoalCode As String
		Dim GoalId As Short
        Dim sSelect As String
        Dim DBTran As OleDb.OleDbTransaction

        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may delete Goals.")
            Exit Sub
        End If


        If TRGoals.ActiveNode Is Nothing Then
            MsgBox("Select a Goal before deleting it.", , Security.Title)
            Exit Sub
        End If

        GoalId = CShort(TRGoals.ActiveNode.Key.Substring(1))
        GoalCode = TRGoals.ActiveNode.Key.Substring(0, 1)
        sSelect = "Select GoalId from ClientGoals where GoalId = " & GoalId.ToString
        sSelect = sSelect & " and GoalCode = '" & GoalCode & "'"
        DsGoal.Open(sSelect, DB)

        ' No ClientGoals row means no client references this goal.
        If DsGoal.EOF Then
            If MsgBoxResult.Yes = MsgBox("Are you sure you want to delete this Goal?", MsgBoxStyle.YesNo, Security.Title) Then
                ' The child links and the goal row are deleted in one transaction, so a goal is
                ' never left half-removed on commit.
                DBTran = DB.BeginTransaction()
                sSelect = "Delete from GoalTests where GoalId = " & GoalId.ToString
                sSelect = sSelect & " and GoalCode = '" & GoalCode & "'"
                DC.Execute(sSelect, DBTran)
                sSelect = "Delete from ExerciseGroups where GoalId = " & GoalId.ToString
                sSelect = sSelect & " and GoalCode = '" & GoalCode & "'"
                DC.Execute(sSelect, DBTran)
                sSelect = "Delete from Goals where GoalId = " & GoalId.ToString
                sSelect = sSelect & " and GoalCode = '" & GoalCode & "'"
                DC.Execute(sSelect, DBTran)
                ' The goal's test rows no longer exist, so there is nothing pending to save for
                ' it.
                TestChanged = False
                DBTran.Commit()
            End If
        Else
            MsgBox("This Goal may not be deleted because it is associated with a Client.", , Security.Title)
        End If
        DsGoal.Close()

        ' The tree is reloaded in every case. After a delete the old key is not found, so no goal
        ' is restored as active.
        RefreshGoals()

    End Sub
	
    ''' <summary>
    ''' Tests are added through the same FmTests dialog used for editing a goal, after the admin
    ''' check and after pending test edits are saved.
    ''' </summary>
    Private Sub PBAddTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddTest.Click

        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may add Tests.")
            Exit Sub
        End If

        If TestChanged Then
            SaveTests()
        End If

        PBEditGoal_Click(PBEditGoal, New System.EventArgs())

    End Sub
	
	''' <summary>
	''' This handler has no admin check and forwards to the goal edit dialog.
	''' </summary>
	Private Sub PBEditTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBEditTest.Click
		If TestChanged Then
			SaveTests()
		End If
		PBEditGoal_Click(PBEditGoal, New System.EventArgs())
		
	End Sub
	
    ''' <summary>
    ''' Removal only changes the list and sets TestChanged. The database changes at the next save
    ''' point.
    ''' </summary>
    Private Sub PBDeleteTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDeleteTest.Click


        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may remove Tests.")
            Exit Sub
        End If
        If LBTests.SelectedIndex = -1 Then
            MsgBox("Select a Test to remove.", , Security.Title)
            Exit Sub
        End If
        ' A goal must keep at least one test, so removing the last one is refused.
        If LBTests.Items.Count = 1 Then
            MsgBox("At least one Test must be associated with a Goal.", , Security.Title)
            Exit Sub
        End If
        LBTests.Items.RemoveAt(LBTests.SelectedIndex)
        TestChanged = True

    End Sub
	
    ''' <summary>
    ''' Swaps the selected test with the one above it. For example, index 2 is removed, reinserted
    ''' at 1, and selection follows to 1.
    ''' </summary>
    Private Sub PBUpTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBUpTest.Click

        Dim sAssignment As String
        Dim iCounter As Short

        If LBTests.SelectedIndex = -1 Then
            MsgBox("Select a Test to move it.", , Security.Title)
            Exit Sub
        End If

        If LBTests.SelectedIndex = 0 Then
            MsgBox("The test is already at the top of the list.", , Security.Title)
            Exit Sub
        End If

        sAssignment = LBTests.SelectedItem
        iCounter = CShort(LBTests.SelectedIndex)
        LBTests.Items.RemoveAt(iCounter)
        LBTests.Items.Insert(iCounter - 1, sAssignment)
        LBTests.SelectedIndex = iCounter - 1
        TestChanged = True

    End Sub
	
    ''' <summary>
    ''' Mirror of PBUpTest. The last item cannot move, and index 1 of 4 moves to 2.
    ''' </summary>
    Private Sub PBDownTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDownTest.Click

        Dim sAssignment As String
        Dim iCounter As Short

        If LBTests.SelectedIndex = -1 Then
            MsgBox("Select a Test to move it.", , Security.Title)
            Exit Sub
        End If

        If LBTests.SelectedIndex = LBTests.Items.Count - 1 Then
            MsgBox("The Test is already at the bottom of the list.", , Security.Title)
            Exit Sub
        End If

        sAssignment = LBTests.SelectedItem
        iCounter = CShort(LBTests.SelectedIndex)
        LBTests.Items.RemoveAt(iCounter)
        LBTests.Items.Insert(iCounter + 1, sAssignment)
        LBTests.SelectedIndex = iCounter + 1
        TestChanged = True

    End Sub
	
	''' <summary>
	''' Pending exercise order is saved before FmExercises opens, so the dialog starts from the
	''' stored groups. The refresh afterwards updates the red marking of goals.
	''' </summary>
	Private Sub PBAddExercise_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddExercise.Click
		
		
		Dim FmExercises As New FmExercises
		
		If Not Security.IsAdmin Then
			MsgBox("Only Administrative users may add Exercises.")
			Exit Sub
		End If
		
		If TRGoals.ActiveNode Is Nothing Then
			MsgBox("Select a Goal before adding an Exercise.",  , Security.Title)
			Exit Sub
		End If
		
		If ExerciseChanged Then
			SaveExercise()
		End If
		
		FmExercises.GoalId = CShort(TRGoals.ActiveNode.Key.Substring(1))
		FmExercises.GoalCode = TRGoals.ActiveNode.Key.Substring(0, 1)
		FmExercises.ShowDialog(Me)
		
		RefreshGoals()
		
	End Sub
	
	''' <summary>
	''' Uses the same checks and flow as adding: save pending order, open FmExercises for the active
	''' goal, then refresh.
	''' </summary>
	Private Sub PBEditExercise_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBEditExercise.Click
		
		
		Dim FmExercises As New FmExercises
		
		If Not Security.IsAdmin Then
			MsgBox("Only Administrative users may add Exercises.")
			Exit Sub
		End If
		
		If TRGoals.ActiveNode Is Nothing Then
			MsgBox("Select a Goal before editing an Exercise.",  , Security.Title)
			Exit Sub
		End If
		
		If ExerciseChanged Then
			SaveExercise()
		End If
		
		FmExercises.GoalId = CShort(TRGoals.ActiveNode.Key.Substring(1))
		FmExercises.GoalCode = TRGoals.ActiveNode.Key.Substring(0, 1)
		FmExercises.ShowDialog(Me)
		
		RefreshGoals()
		
	End Sub
	
    ''' <summary>
    ''' Unlike tests, removing an exercise deletes its ExerciseGroups row at once. The delete is
    ''' limited to the active goal, and then the list is reloaded.
    ''' </summary>
    Private Sub PBDeleteExercise_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDeleteExercise.Click


        Dim ExerciseCode As String
        Dim ExerciseCounter As Short
        Dim sDelete As String

        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may remove Exercises.")
            Exit Sub
        End If

        If TRExercise.ActiveNode Is Nothing Then
            MsgBox("Select an Exercise before removing it.", , Security.Title)
            Exit Sub
        End If

        If MsgBoxResult.Yes = MsgBox("Are you sure you want to remove this Exercise?", MsgBoxStyle.YesNo, Security.Title) Then
            ' The exercise key is split as in PopulateExercises. The goal part comes directly from
            ' the active goal's key.
            ExerciseCode = TRExercise.ActiveNode.Key.Substring(0, 1)
            ExerciseCounter = CShort(TRExercise.ActiveNode.Key.Substring(1))
            sDelete = "Delete from ExerciseGroups where Exercise_Counter = " & ExerciseCounter & " "
            sDelete = sDelete & "and Exercise_Code = '" & ExerciseCode & "' and GoalId = "
            sDelete = sDelete & TRGoals.ActiveNode.Key.Substring(1) & " and GoalCode = '"
            sDelete = sDelete & TRGoals.ActiveNode.Key.Substring(0, 1) & "'"
            DC.Execute(sDelete)
            ' The reload restores the stored order and clears ExerciseChanged, so reordering not
            ' yet saved is replaced by the stored order.
            PopulateExercises()
        End If
        ' When the last exercise is removed, the goals are refreshed so this goal shows red.
        If TRExercise.Nodes.Count = 0 Then
            RefreshGoals()
        End If

    End Sub
	
	''' <summary>
	''' Opens the alternatives dialog for the selected exercise, then reloads the goals.
	''' </summary>
	Private Sub PBViewAlternatives_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBViewAlternatives.Click
		
		
		Dim FmAlternative As New FmAlternative
		
		If TRExercise.ActiveNode Is Nothing Then
			MsgBox("Select an Exercise in the box above.",  , Security.Title)
			Exit Sub
		End If
		
		FmAlternative.ExerciseCounter = CShort(TRExercise.ActiveNode.Key.Substring(1))
		FmAlternative.ExerciseCode = TRExercise.ActiveNode.Key.Substring(0, 1)
		FmAlternative.ShowDialog(Me)
		
		RefreshGoals()
		
	End Sub
	
	''' <summary>
	''' Moves the active exercise node up one place. The node is removed, reinserted at Index - 1,
	''' and then made selected and active again.
	''' </summary>
	Private Sub PBUpExercise_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBUpExercise.Click
		
		
		Dim Index As Short
		Dim sNode As UltraTreeNode
		
		If TRExercise.ActiveNode Is Nothing Then
			MsgBox("Select an Exercise to change the order.",  , Security.Title)
			Exit Sub
		End If
		
		' Index 0 is the top, so there is no place to move it to.
		If TRExercise.ActiveNode.Index = 0 Then
			MsgBox("The Exercise is already at the top of the list",  , Security.Title)
			Exit Sub
		End If
		
		sNode = TRExercise.ActiveNode
		Index = CShort(sNode.Index)
		TRExercise.Nodes.Remove(sNode)
		TRExercise.Nodes.Insert(Index - 1, sNode)
        TRExercise.Nodes(Index - 1).Selected = True
        TRExercise.ActiveNode = TRExercise.Nodes(Index - 1)
		ExerciseChanged = True
		
	End Sub
	
	''' <summary>
	''' Mirror of PBUpExercise. For example, the node at 0 of 3 moves to 1. The last index cannot
	''' move.
	''' </summary>
	Private Sub PBDownExercise_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDownExercise.Click
		
		
		Dim Index As Short
		Dim sNode As UltraTreeNode
		
		If TRExercise.ActiveNode Is Nothing Then
			MsgBox("Select an Exercise to change the order.",  , Security.Title)
			Exit Sub
		End If
		
		If TRExercise.ActiveNode.Index = TRExercise.Nodes.Count - 1 Then
			MsgBox("The Exercise is already at the bottom of the list",  , Security.Title)
			Exit Sub
		End If
		
		sNode = TRExercise.ActiveNode
		Index = CShort(sNode.Index)
		TRExercise.Nodes.Remove(sNode)
		TRExercise.Nodes.Insert(Index + 1, sNode)
        TRExercise.Nodes(Index + 1).Selected = True
        TRExercise.ActiveNode = TRExercise.Nodes(Index + 1)
		ExerciseChanged = True
		
	End Sub
	
	''' <summary>
	''' Saves any pending edits before closing, and FormClosed then finds both flags clear.
	''' </summary>
	Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
		If TestChanged Then
			SaveTests()
		End If
		If ExerciseChanged Then
			SaveExercise()
		End If
		Me.Close()
	End Sub
	
	''' <summary>
	''' Me.Close raises FormClosed, which still saves any edits whose flag is set.
	''' </summary>
	Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
		Me.Close()
	End Sub
	
	Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
		AppHelp(Me, "Add_Goals.htm", "F")
	End Sub
End Class
