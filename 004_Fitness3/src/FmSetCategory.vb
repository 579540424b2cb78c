Option Strict Off
Option Explicit On
''' <summary>
''' Puts foods in a category (Food.GroupId, FoodGroups): search foods, check them and set the
''' category chosen.
''' </summary>
Friend Class FmSetCategory
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Foods holds the last search result in the same order as CLFoods, so a checked index is also
	''' a row index.
	''' </summary>
	Private Foods As DataTable

	Private Sub FmSetCategory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' SelectedValue is the GroupId written to Food.
		CmCategory.DataSource = DBTable("Select GroupId, Description from FoodGroups order by Description")
		CmCategory.DisplayMember = "Description"
		CmCategory.ValueMember = "GroupId"
	End Sub

	Private Sub PBSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBSearch.Click
		Dim SQL As String
		SQL = "Select Food.FoodId, Food.FoodCode, Food.Description, FoodGroups.Description as GroupName from Food left join FoodGroups on "
		SQL &= "FoodGroups.GroupId = Food.GroupId where Food.Description like ? order by Food.Description"
		' The text is passed as a parameter wrapped in %, so an empty box matches every food whose
		' description is not null.
		Foods = DBTable(SQL, "%" & Trim(EnFood.Text) & "%")
		RefreshFoods()
		If Foods.Rows.Count = 0 Then MsgBox("No Foods with this criteria found.", MsgBoxStyle.OkOnly, Security.Title)
	End Sub

	Private Sub RefreshFoods()
		CLFoods.Items.Clear()
		For Each R As DataRow In Foods.Rows
			' A food with no category shows only its description.
			CLFoods.Items.Add(R("Description") & If(IsDBNull(R("GroupName")), "", " (" & R("GroupName") & ")"))
		Next
	End Sub

	Private Sub PBSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBSet.Click
		' Both checked foods and a chosen category are needed.
		If CLFoods.CheckedIndices.Count = 0 OrElse CmCategory.SelectedIndex < 0 Then
			MsgBox("Check the foods and select the category to put them in.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		For Each I As Integer In CLFoods.CheckedIndices
			' The food row is matched on FoodId and FoodCode together.
			DBExecute("Update Food set GroupId = ? where FoodId = ? and FoodCode = ?", CmCategory.SelectedValue, Foods.Rows(I)("FoodId"), Foods.Rows(I)("FoodCode"))
			' The cached row takes the category's name, so RefreshFoods shows it without searching
			' again. The refresh also clears the check marks.
			Foods.Rows(I)("GroupName") = CmCategory.Text
		Next
		RefreshFoods()
	End Sub

	Private Sub PBDone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDone.Click
		Close()
	End Sub

	Private Sub PBHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBHelp.Click
		AppHelp(Me, "Editing_Foods.htm", "N")
	End Sub

End Class
