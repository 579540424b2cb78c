Option Strict Off
Option Explicit On
''' <summary>
''' The custom health questions (CustomMedical) the client questionnaire asks, in their order: add
''' and edit through FmAddQuestion, delete (with the clients' answers), move up and down.
''' </summary>
Friend Class FmQuestions
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Questions holds the rows in the same order as LBQuestions, so a list index is also a row
	''' index. Each handler reads the selected question through it, and RefreshQuestions runs after
	''' every change to keep the two aligned.
	''' </summary>
	Private Questions As DataTable

	Private Sub FmQuestions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		RefreshQuestions(0)
	End Sub

	Private Sub RefreshQuestions(ByVal Selected As Integer)
		' QuestionId breaks ties in ListOrder, so rows sharing a position still come back in a
		' fixed order.
		Questions = DBTable("Select QuestionId, Description, Critical, ListOrder from CustomMedical order by ListOrder, QuestionId")
		LBQuestions.Items.Clear()
		For Each R As DataRow In Questions.Rows
			LBQuestions.Items.Add(R("Description") & If(IsCritical(R), " (critical)", ""))
		Next
		' A Selected past the end leaves nothing selected, for example 0 on an empty list.
		If Selected < LBQuestions.Items.Count Then LBQuestions.SelectedIndex = Selected
	End Sub

	Private Shared Function IsCritical(ByVal R As DataRow) As Boolean
		' A null Critical counts as not critical.
		Return Not IsDBNull(R("Critical")) AndAlso CBool(R("Critical"))
	End Function

	Private Sub PBAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBAdd.Click
		Dim F As New FmAddQuestion, T As DataTable
		If F.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
		' The new id and position are one more than the current maxima, for example max id 7 and
		' max ListOrder 5 give id 8 at position 6. On an empty table both maxima are null and 1 is
		' used.
		T = DBTable("Select Max(QuestionId), Max(ListOrder) from CustomMedical")
		DBExecute("Insert into CustomMedical (QuestionId, Description, Critical, ListOrder) Values (?, ?, ?, ?)", _
			If(IsDBNull(T.Rows(0)(0)), 1, T.Rows(0)(0) + 1), F.Description, F.Critical, If(IsDBNull(T.Rows(0)(1)), 1, T.Rows(0)(1) + 1))
		' The count is read before the refresh, so it is the index of the new question, which
		' sorts last with the highest ListOrder.
		RefreshQuestions(LBQuestions.Items.Count)
	End Sub

	Private Sub PBEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBEdit.Click, LBQuestions.DoubleClick
		Dim F As New FmAddQuestion, R As DataRow, I As Integer = LBQuestions.SelectedIndex
		If I < 0 Then
			MsgBox("Select a question to edit it.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		R = Questions.Rows(I)
		F.QuestionId = R("QuestionId")
		' Appending "" turns a null description into an empty string.
		F.Description = R("Description") & ""
		F.Critical = IsCritical(R)
		If F.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
		DBExecute("Update CustomMedical set Description = ?, Critical = ? where QuestionId = ?", F.Description, F.Critical, F.QuestionId)
		RefreshQuestions(I)
	End Sub

	Private Sub PBDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDelete.Click
		Dim I As Integer = LBQuestions.SelectedIndex
		If I < 0 Then
			MsgBox("Select a question to delete it.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		If MsgBox("Are you sure you want to delete this question and the clients' answers to it?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
			' The clients' answers in MedicalHistory are removed before the question itself,
			' matched by its id.
			DBExecute("Delete from MedicalHistory where TestId = 4 and QuestionId = ?", Questions.Rows(I)("QuestionId"))
			DBExecute("Delete from CustomMedical where QuestionId = ?", Questions.Rows(I)("QuestionId"))
			' This selects the question above the deleted one, or the first when the top one was
			' deleted.
			RefreshQuestions(Math.Max(0, I - 1))
		End If
	End Sub

	''' <summary>
	''' Swaps the selected question with its neighbour (Offset -1 up, 1 down) and renumbers the
	''' order.
	''' </summary>
	Private Sub MoveQuestion(ByVal Offset As Integer)
		Dim I As Integer = LBQuestions.SelectedIndex, N As Integer, J As Integer
		' Moving the first question up, moving the last down, or having no selection does nothing.
		If I < 0 OrElse I + Offset < 0 OrElse I + Offset >= Questions.Rows.Count Then Exit Sub
		For N = 0 To Questions.Rows.Count - 1
			' Only the two swapped rows exchange places, and every other row keeps N. For example,
			' I = 2 and Offset = -1 give row 2 position 1 and row 1 position 2. Storing J + 1
			' rewrites ListOrder as 1 to Count, which closes gaps left by deletes.
			J = If(N = I, I + Offset, If(N = I + Offset, I, N))
			DBExecute("Update CustomMedical set ListOrder = ? where QuestionId = ?", J + 1, Questions.Rows(N)("QuestionId"))
		Next
		' I + Offset is where the moved question now sits.
		RefreshQuestions(I + Offset)
	End Sub

	Private Sub PBUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBUp.Click
		MoveQuestion(-1)
	End Sub

	Private Sub PBDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDown.Click
		MoveQuestion(1)
	End Sub

	Private Sub PBDone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDone.Click
		Close()
	End Sub

	Private Sub PBHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBHelp.Click
		AppHelp(Me, "Add_Edit_Custom_Questions.htm", "B")
	End Sub

End Class
