Option Strict Off
Option Explicit On
''' <summary>
''' Last step of the goal wizard: the exercises of the goal GoalId/GoalCode (ExerciseGroups, in
''' ExerciseOrder 0, 1, ...). Finish saves them and clears CancelFlag; Back returns to the tests
''' (BackFlag); Cancel sets CancelFlag.
''' </summary>
Friend Class FmGoalWiz3
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' GoalId and GoalCode together select the goal's rows in ExerciseGroups. They must be set
	''' before the form loads, because Load reads by them and Finish deletes and inserts by them.
	''' </summary>
	Public GoalId As Short = 0
	Public GoalCode As String = ""
	''' <summary>
	''' CancelFlag starts True, so closing the window any way other than Back or Finish, including
	''' the title-bar close box, reads as cancelled.
	''' </summary>
	Public CancelFlag As Boolean = True
	Public BackFlag As Boolean = False

	''' <summary>
	''' An exercise is identified by the pair Counter and Code, not by Name; both list boxes show
	''' Name through ToString.
	''' </summary>
	Private Class CExerciseItem
		Public Counter As Short, Code As String, Name As String
		Public Overrides Function ToString() As String
			Return Name
		End Function
	End Class

	Private Shared Function NewItem(ByVal R As DataRow) As CExerciseItem
		' Appending "" makes a null code or description an empty string.
		Return New CExerciseItem With {.Counter = R("Exercise_Counter"), .Code = R("Exercise_Code") & "", .Name = R("Exercise_Description") & ""}
	End Function

	Private Sub FmGoalWiz3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Load fills the right-hand list with the goal's saved exercises, in their saved order.
		' The join matches Exercise on both Counter and Code, so a saved row whose exercise is
		' missing from Exercise does not appear.
		For Each R As DataRow In DBTable("Select Exercise.Exercise_Counter, Exercise.Exercise_Code, Exercise_Description from ExerciseGroups, Exercise where GoalId = ? and GoalCode = ? and Exercise.Exercise_Counter = ExerciseGroups.Exercise_Counter and Exercise.Exercise_Code = ExerciseGroups.Exercise_Code order by ExerciseOrder", GoalId, GoalCode).Rows
			LBSelected.Items.Add(NewItem(R))
		Next
	End Sub

	Private Sub PBSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBSearch.Click
		LBExercises.Items.Clear()
		' The search text is trimmed and wrapped in % wildcards, so an empty box matches every
		' exercise. The left list is cleared first, so results do not pile up across searches.
		For Each R As DataRow In DBTable("Select Exercise_Counter, Exercise_Code, Exercise_Description from Exercise where Exercise_Description like ? order by Exercise_Description", "%" & Trim(EnSearch.Text) & "%").Rows
			LBExercises.Items.Add(NewItem(R))
		Next
		If LBExercises.Items.Count = 0 Then MsgBox("No Exercises with this criteria found.", MsgBoxStyle.OkOnly, Security.Title)
	End Sub

	Private Sub PBRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBRight.Click, LBExercises.DoubleClick
		Dim X As CExerciseItem = LBExercises.SelectedItem
		If X Is Nothing Then
			MsgBox("Select an Exercise on the left to move it.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		' Duplicates are checked on the Counter and Code pair, so two exercises with the same name
		' can both be chosen.
		For Each S As CExerciseItem In LBSelected.Items
			If S.Counter = X.Counter And S.Code = X.Code Then
				MsgBox("The Exercise has already been selected.", MsgBoxStyle.OkOnly, Security.Title)
				Exit Sub
			End If
		Next
		LBSelected.Items.Add(X)
	End Sub

	Private Sub PBLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBLeft.Click, LBSelected.DoubleClick
		If LBSelected.SelectedIndex = -1 Then
			MsgBox("Select an Exercise on the right to remove it.", MsgBoxStyle.OkOnly, Security.Title)
		Else
			LBSelected.Items.RemoveAt(LBSelected.SelectedIndex)
			' After a removal the first remaining item is selected, so the next click removes that
			' one.
			If LBSelected.Items.Count > 0 Then LBSelected.SelectedIndex = 0
		End If
	End Sub

	Private Sub MoveExercise(ByVal Offset As Integer)
		Dim I As Integer = LBSelected.SelectedIndex, X As Object
		' A move that would leave the list is ignored. With 3 items and index 2 selected, Offset 1
		' gives 3, which is not below Count 3, so nothing happens.
		If I < 0 OrElse I + Offset < 0 OrElse I + Offset >= LBSelected.Items.Count Then Exit Sub
		X = LBSelected.Items(I)
		LBSelected.Items.RemoveAt(I)
		LBSelected.Items.Insert(I + Offset, X)
		' Reselecting the moved item lets repeated clicks keep moving the same exercise.
		LBSelected.SelectedIndex = I + Offset
	End Sub

	Private Sub PBUpExercise_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBUpExercise.Click
		MoveExercise(-1)
	End Sub

	Private Sub PBDownExercise_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDownExercise.Click
		MoveExercise(1)
	End Sub

	Private Sub PBBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBBack.Click
		' Back clears CancelFlag so the caller does not treat it as a cancel; nothing is saved
		' here.
		BackFlag = True
		CancelFlag = False
		Close()
	End Sub

	Private Sub PBCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBCancel.Click
		CancelFlag = True
		Close()
	End Sub

	Private Sub PBFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBFinish.Click
		Dim I As Short
		' Finish replaces the goal's exercises rather than merging. All its rows are deleted, then
		' one row is inserted per list item, with the item's index as ExerciseOrder. An empty list
		' leaves the goal with no exercises.
		DBExecute("Delete from ExerciseGroups where GoalId = ? and GoalCode = ?", GoalId, GoalCode)
		For I = 0 To LBSelected.Items.Count - 1
			DBExecute("Insert into ExerciseGroups (GoalId, GoalCode, Exercise_Counter, Exercise_Code, ExerciseOrder) Values (?, ?, ?, ?, ?)", _
				GoalId, GoalCode, LBSelected.Items(I).Counter, LBSelected.Items(I).Code, I)
		Next
		CancelFlag = False
		BackFlag = False
		Close()
	End Sub

End Class
