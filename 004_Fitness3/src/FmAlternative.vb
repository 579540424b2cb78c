Option Strict Off
Option Explicit On
''' <summary>
''' The alternatives of the exercise ExerciseCounter/ExerciseCode: the ExerciseAlternative group in
''' which it is the Primary row (ExerciseOrder 0), its other rows in ExerciseOrder 1, 2, ... OK
''' writes the group again; a group left without alternatives is removed.
''' </summary>
Friend Class FmAlternative
	Inherits System.Windows.Forms.Form

	Public ExerciseCounter As Short
	Public ExerciseCode As String = ""

	''' <summary>
	''' Zero means no group exists yet. Load sets it from the exercise's Primary row, and OK
	''' allocates a new number only while it is still zero.
	''' </summary>
	Private GroupId As Long = 0
	Private Alternatives As New List(Of CDescExercise)
	Private Found As New List(Of CDescExercise)

	''' <summary>
	''' An exercise shown by name in a list.
	''' </summary>
	Private Class CDescExercise
		Public Counter As Short, Code As String, Name As String
		Public Overrides Function ToString() As String
			Return Name
		End Function
	End Class

	''' <summary>
	''' Appending "" turns a null Code or Description into an empty string, so ToString and the
	''' duplicate check never see Nothing.
	''' </summary>
	Private Shared Function NewItem(ByVal R As DataRow) As CDescExercise
		Return New CDescExercise With {.Counter = R("Exercise_Counter"), .Code = R("Exercise_Code") & "", .Name = R("Exercise_Description") & ""}
	End Function

	Private Sub FmAlternative_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim T As DataTable = DBTable("Select Exercise_Description from Exercise where Exercise_Counter = ? and Exercise_Code = ?", ExerciseCounter, ExerciseCode)
		If T.Rows.Count > 0 Then LExercise.Text = "Alternatives for " & T.Rows(0)(0)
		' Only the group in which this exercise is the Primary row is loaded. A group that lists
		' it merely as an alternative is not shown here.
		T = DBTable("Select GroupId from ExerciseAlternative where [Primary] = True and Exercise_Counter = ? and Exercise_Code = ?", ExerciseCounter, ExerciseCode)
		If T.Rows.Count > 0 Then
			GroupId = T.Rows(0)(0)
			For Each R As DataRow In DBTable("Select Exercise.Exercise_Counter, Exercise.Exercise_Code, Exercise_Description from ExerciseAlternative, Exercise where GroupId = ? and [Primary] = False and Exercise.Exercise_Counter = ExerciseAlternative.Exercise_Counter and Exercise.Exercise_Code = ExerciseAlternative.Exercise_Code order by ExerciseOrder", GroupId).Rows
				Alternatives.Add(NewItem(R))
			Next
		End If
		RefreshAlternatives(0)
	End Sub

	''' <summary>
	''' A Selected value outside 0 to Count - 1, such as -1 after the last item is removed, leaves
	''' nothing selected.
	''' </summary>
	Private Sub RefreshAlternatives(ByVal Selected As Integer)
		LBAlternatives.Items.Clear()
		LBAlternatives.Items.AddRange(Alternatives.ToArray)
		If Selected >= 0 AndAlso Selected < Alternatives.Count Then LBAlternatives.SelectedIndex = Selected
	End Sub

	Private Sub PBSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBSearch.Click
		Found.Clear()
		' The search text is trimmed and wrapped in % wildcards, so an empty box matches every
		' exercise.
		For Each R As DataRow In DBTable("Select Exercise_Counter, Exercise_Code, Exercise_Description from Exercise where Exercise_Description like ? order by Exercise_Description", "%" & Trim(EnSearch.Text) & "%").Rows
			Found.Add(NewItem(R))
		Next
		LBExercises.Items.Clear()
		LBExercises.Items.AddRange(Found.ToArray)
		If Found.Count = 0 Then MsgBox("No Exercises with this criteria found.", MsgBoxStyle.OkOnly, Security.Title)
	End Sub

	Private Sub PBAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBAdd.Click, LBExercises.DoubleClick
		Dim X As CDescExercise = LBExercises.SelectedItem
		If X Is Nothing Then
			MsgBox("Select an Exercise on the right to add it.", MsgBoxStyle.OkOnly, Security.Title)
		ElseIf (X.Counter = ExerciseCounter And X.Code = ExerciseCode) OrElse Alternatives.Exists(Function(A) A.Counter = X.Counter And A.Code = X.Code) Then
			MsgBox("This Exercise is already in the list.", MsgBoxStyle.OkOnly, Security.Title)
		Else
			Alternatives.Add(X)
			RefreshAlternatives(Alternatives.Count - 1)
		End If
	End Sub

	Private Sub PBRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBRemove.Click
		Dim I As Integer = LBAlternatives.SelectedIndex
		If I < 0 Then
			MsgBox("Select an alternative to remove it.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		Alternatives.RemoveAt(I)
		' Selection stays on the same position, or moves to the new last item. For example,
		' removing index 2 of 3 selects index 1, while removing the only item gives -1 and selects
		' nothing.
		RefreshAlternatives(Math.Min(I, Alternatives.Count - 1))
	End Sub

	Private Sub MoveAlternative(ByVal Offset As Integer)
		Dim I As Integer = LBAlternatives.SelectedIndex, X As CDescExercise
		' Moves past either end are ignored, so Up on the first item does nothing. With I = 2 and
		' Offset -1, the item is removed at 2 and reinserted at 1.
		If I < 0 OrElse I + Offset < 0 OrElse I + Offset >= Alternatives.Count Then Exit Sub
		X = Alternatives(I)
		Alternatives.RemoveAt(I)
		Alternatives.Insert(I + Offset, X)
		RefreshAlternatives(I + Offset)
	End Sub

	Private Sub PBUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBUp.Click
		MoveAlternative(-1)
	End Sub

	Private Sub PBDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDown.Click
		MoveAlternative(1)
	End Sub

	Private Sub PBOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBOk.Click
		Dim T As DataTable, I As Short
		' The group is replaced in full: its rows are deleted and then rewritten, so both
		' reordering and removals are saved. If no alternatives remain, only the delete runs.
		If GroupId <> 0 Then DBExecute("Delete from ExerciseAlternative where GroupId = ?", GroupId)
		If Alternatives.Count > 0 Then
			If GroupId = 0 Then
				T = DBTable("Select Max(GroupId) from ExerciseAlternative")
				' When the table is empty, Max returns null and the first group gets 1. Otherwise,
				' a highest GroupId of 7 gives 8.
				GroupId = If(IsDBNull(T.Rows(0)(0)), 1, T.Rows(0)(0) + 1)
			End If
			' The exercise itself is always written first, as the Primary row with ExerciseOrder
			' 0.
			DBExecute("Insert into ExerciseAlternative (GroupId, Exercise_Counter, Exercise_Code, [Primary], ExerciseOrder) Values (?, ?, ?, ?, 0)", GroupId, ExerciseCounter, ExerciseCode, True)
			For I = 0 To Alternatives.Count - 1
				DBExecute("Insert into ExerciseAlternative (GroupId, Exercise_Counter, Exercise_Code, [Primary], ExerciseOrder) Values (?, ?, ?, ?, ?)", GroupId, Alternatives(I).Counter, Alternatives(I).Code, False, I + 1)
			Next
		End If
		Close()
	End Sub

	Private Sub PBCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBCancel.Click
		' Closing without writing discards every change made since Load.
		Close()
	End Sub

	Private Sub PBHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBHelp.Click
		AppHelp(Me, "Exercise_Alternatives.htm", "F")
	End Sub

End Class
