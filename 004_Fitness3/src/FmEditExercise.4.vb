Option Strict Off
Option Explicit On
Partial Friend Class FmEditExercise

	''' <summary>
	''' Shows the exercise ExerciseCounter/ExerciseCode: its names and flags (each check box's Tag is
	''' its Exercise column) and its language 0 defaults from Exercise_Text, with each unit code
	''' shown as the description of its list (DsRep, DsTimes, DsWeight, DsTime). An option whose code
	''' is 0 stays unchecked, as SaveExercise writes it.
	''' </summary>
	Public Function GetExercise() As Boolean
		Dim T As DataTable, R As DataRow
		T = DBTable("Select * from Exercise where Exercise_Counter = ? and Exercise_Code = ?", ExerciseCounter, ExerciseCode)
		If T.Rows.Count = 0 Then Return False
		R = T.Rows(0)
		Me.Text = "Edit Exercise"
		LExerciseNumber.Text = "Exercise Number: " & ExerciseCode & ExerciseCounter.ToString
		EnName.Text = R("Exercise_Description") & ""
		EnCName.Text = R("CommonName") & ""
		For Each G As GroupBox In New GroupBox() {GBodyArea, GExerciseType, GRapid}
			For Each C As CheckBox In G.Controls
				C.Checked = T.Columns.Contains(C.Tag) AndAlso Not IsDBNull(R(C.Tag)) AndAlso CBool(R(C.Tag))
			Next
		Next

		T = DBTable("Select * from Exercise_Text where Exercise_Counter = ? and Exercise_Code = ? and Language_Code = 0", ExerciseCounter, ExerciseCode)
		If T.Rows.Count = 0 Then Return True
		R = T.Rows(0)
		SetNumber(EnSets, R("Sets"))
		SetNumber(EnRepetitions, R("Repetitions"))
		SetUnit(CmRepetitions, DsRep, R("Repetition_Code"))
		SetUnit(CmTimes, DsTimes, R("Times_Code"))
		CBUse.Checked = Val(R("Weight_Code") & "") <> 0
		If CBUse.Checked Then
			SetUnit(CmWeight, DsWeight, R("Weight_Code"))
			EnUse.Text = R("Weight") & ""
		End If
		CBRest.Checked = Val(R("Rest_Code") & "") <> 0
		If CBRest.Checked Then
			SetNumber(EnRest, R("Rest"))
			SetUnit(CmRest, DsTime, R("Rest_Code"))
		End If
		CBHold.Checked = Val(R("Hold_Code") & "") <> 0
		If CBHold.Checked Then
			SetNumber(EnHold, R("Hold"))
			SetUnit(CmHold, DsTime, R("Hold_Code"))
		End If
		CBRate.Checked = Val(R("Rate_Code") & "") <> 0
		If CBRate.Checked Then
			SetNumber(EnRate1, R("Rate"))
			SetNumber(EnRate2, R("Rate2"))
			SetUnit(CmRate, DsTime, R("Rate_Code"))
		End If
		Return True
	End Function

	Private Shared Sub SetNumber(ByVal N As NumericUpDown, ByVal V As Object)
		If IsDBNull(V) Then Exit Sub
		N.Value = Math.Max(N.Minimum, Math.Min(N.Maximum, CDec(V)))
	End Sub

	Private Shared Sub SetUnit(ByVal Cm As ComboBox, ByVal Ds As CADORecordset, ByVal Code As Object)
		If IsDBNull(Code) Then Exit Sub
		For Each R As DataRow In Ds.DataTable.Rows
			If R("Code") = Code AndAlso R("LanguageCode") = Security.LanguageCode Then
				Cm.Text = R("Description") & ""
				If Cm.Items.Contains(Cm.Text) Then Cm.SelectedItem = Cm.Text
				Exit Sub
			End If
		Next
	End Sub

	''' <summary>
	''' A body area, exercise type or rapid search flag changed (attached in Load).
	''' </summary>
	Private Sub CB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Changed = True
	End Sub

	''' <summary>
	''' Use (weight), rest, hold and rate are entered only while their box is checked.
	''' </summary>
	Private Sub CBOption_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBUse.CheckedChanged, CBRest.CheckedChanged, CBHold.CheckedChanged, CBRate.CheckedChanged
		CmWeight.Enabled = CBUse.Checked
		EnUse.Enabled = CBUse.Checked
		EnRest.Enabled = CBRest.Checked
		CmRest.Enabled = CBRest.Checked
		EnHold.Enabled = CBHold.Checked
		CmHold.Enabled = CBHold.Checked
		EnRate1.Enabled = CBRate.Checked
		EnRate2.Enabled = CBRate.Checked
		CmRate.Enabled = CBRate.Checked
		Changed = True
	End Sub

End Class
