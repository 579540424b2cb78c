Option Strict Off
Option Explicit On
''' <summary>
''' One value for a whole column of the exercise settings grid. ColNum is the grid column (0 is the
''' exercise); Answer comes back as the number, or for a unit column the ListCode code of the unit
''' chosen (DsRep, DsTimes, DsWeight or DsTime), and "" when cancelled.
''' </summary>
Friend Class FmGrid
	Inherits System.Windows.Forms.Form

	Public ColNum As Short
	Public Answer As String = ""

	Private Shared ReadOnly Names() As String = {"Sets", "Repetitions", "Repetition Units", "Frequency", "Weight", "Weight Units", _
		"Rest", "Rest Units", "Hold", "Hold Units", "Rate", "Rate 2", "Rate Units"}

	''' <summary>
	''' The unit list of a column, Nothing for a number.
	''' </summary>
	Private Function UnitList() As CADORecordset
		Select Case ColNum - 1
			Case 2 : Return DsRep
			Case 3 : Return DsTimes
			Case 5 : Return DsWeight
			Case 7, 9, 12 : Return DsTime
		End Select
		Return Nothing
	End Function

	Private Sub FmGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim L As CADORecordset = UnitList()
		LPrompt.Text = "Enter the " & Names(ColNum - 1) & " for every exercise in the list:"
		EnValue.Visible = L Is Nothing
		CmValue.Visible = L IsNot Nothing
		If L Is Nothing Then Exit Sub
		For Each R As DataRow In L.DataTable.Rows
			If Val(R("LanguageCode") & "") = 0 Then CmValue.Items.Add(New CDesc(R("Description") & "", R("Code")))
		Next
		If CmValue.Items.Count > 0 Then CmValue.SelectedIndex = 0
	End Sub

	Private Sub PBOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBOk.Click
		If CmValue.Visible Then
			If CmValue.SelectedItem Is Nothing Then Exit Sub
			Answer = CType(CmValue.SelectedItem, CDesc).Id.ToString
		ElseIf Not IsNumeric(EnValue.Text) OrElse Val(EnValue.Text) < 0 OrElse Val(EnValue.Text) > 999 Then
			MsgBox("Enter a number from 0 to 999.", MsgBoxStyle.OkOnly, Security.Title)
			EnValue.Focus()
			Exit Sub
		Else
			Answer = CStr(Val(EnValue.Text))
		End If
		Close()
	End Sub

	Private Sub PBCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBCancel.Click
		Answer = ""
		Close()
	End Sub

End Class
