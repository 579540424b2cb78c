Option Strict Off
Option Explicit On
''' <summary>
''' Pyramid sets of one exercise. With PyramidResults False it prescribes them for Exercise (the
''' exercise's own sets, or new ones from the pyramid defaults of the settings); OK sets
''' Exercise.Pyramids, or clears it when no set is left. With PyramidResults True it records the
''' actual repetitions and weight of Pyramids; OK writes them into Pyramids. Edits are made on a
''' copy, so Cancel drops them.
''' </summary>
Friend Class FmPyramids
	Inherits System.Windows.Forms.Form

	Public PyramidResults As Boolean = False
	Public Exercise As CExercise
	Public Pyramids As CPyramids
	Public ExerciseName As String = ""

	Private Work As CPyramids

	Private Sub FmPyramids_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim Cols As Infragistics.Win.UltraWinGrid.ColumnsCollection

		If PyramidResults Then
			Work = Pyramids.Clone()
		ElseIf Exercise.HasPyramids Then
			Work = Exercise.Pyramids.Clone()
		Else
			Work = DefaultPyramids()
		End If
		LExercise.Text = If(ExerciseName <> "" Or Exercise Is Nothing, ExerciseName, Exercise.GRExercise)
		GRPyramids.SetDataBinding(Work, "")
		Cols = GRPyramids.DisplayLayout.Bands(0).Columns
		' Results are entered against the prescription, which stays as it was.
		Cols("GRActualReps").Hidden = Not PyramidResults
		Cols("GRActualWeight").Hidden = Not PyramidResults
		Cols("GRRepetitions").CellActivation = If(PyramidResults, Infragistics.Win.UltraWinGrid.Activation.NoEdit, Infragistics.Win.UltraWinGrid.Activation.AllowEdit)
		Cols("GRWeight").CellActivation = Cols("GRRepetitions").CellActivation
		PBAdd.Visible = Not PyramidResults
		PBRemove.Visible = Not PyramidResults
	End Sub

	''' <summary>
	''' The settings' pyramid (FmSet): Sets sets, the first of Repetitions repetitions and of the
	''' exercise's weight; each later set changes the previous one's repetitions by RPercent and its
	''' weight by WPercent, up (RAction/WAction "I"), down ("D") or not at all ("C").
	''' </summary>
	Private Function DefaultPyramids() As CPyramids
		Dim P As New CPyramids, I As Short
		Dim Reps As Double = Val(GetReg("Repetitions", "10"))
		Dim W As Double = Val(Exercise.Weight)
		For I = 0 To Val(GetReg("Sets", "3")) - 1
			P.Add(New CPyramid(CShort(Reps), 0, CStr(CShort(W)), 0, I, Exercise.Weight_Units))
			Reps = NextValue(Reps, Val(GetReg("RPercent", "0")), GetReg("RAction", "C"))
			W = NextValue(W, Val(GetReg("WPercent", "25")), GetReg("WAction", "D"))
		Next
		Return P
	End Function

	Private Shared Function NextValue(ByVal V As Double, ByVal Percent As Double, ByVal Action As String) As Double
		Select Case Action
			Case "C" : Return V
			Case "D" : Return Math.Max(0, Math.Round(V * (1 - Percent / 100)))
			Case Else : Return Math.Round(V * (1 + Percent / 100))
		End Select
	End Function

	''' <summary>
	''' Set numbers follow the list order again after a change.
	''' </summary>
	Private Sub Rebind()
		Dim I As Short
		For I = 0 To Work.Count - 1
			Work(I).SetVal = I
		Next
		GRPyramids.SetDataBinding(Work, "")
	End Sub

	''' <summary>
	''' A new set repeats the last one (or the default repetitions when there is none).
	''' </summary>
	Private Sub PBAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBAdd.Click
		GRPyramids.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
		If Work.Count = 0 Then
			Work.Add(New CPyramid(CShort(Val(GetReg("Repetitions", "10"))), 0, CStr(CShort(Val(Exercise.Weight))), 0, 0, Exercise.Weight_Units))
		Else
			Work.Add(Work(Work.Count - 1).Clone())
		End If
		Rebind()
	End Sub

	Private Sub PBRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBRemove.Click
		If GRPyramids.ActiveRow Is Nothing Then
			MsgBox("Select a set to remove it.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		GRPyramids.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
		Work.RemoveAt(GRPyramids.ActiveRow.Index)
		Rebind()
	End Sub

	Private Sub PBOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBOk.Click
		Dim I As Short
		GRPyramids.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
		If PyramidResults Then
			For I = 0 To Work.Count - 1
				Pyramids(I).ActualRepetitions = Work(I).ActualRepetitions
				Pyramids(I).ActualWeight = Work(I).ActualWeight
			Next
		Else
			Exercise.Pyramids = If(Work.Count = 0, Nothing, Work)
		End If
		Close()
	End Sub

	Private Sub PBHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBHelp.Click
		AppHelp(Me, If(PyramidResults, "Enter_Results.htm", "Create_New_Program.htm"), "F")
	End Sub

End Class
