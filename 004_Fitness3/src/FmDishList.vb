Option Strict Off
Option Explicit On
''' <summary>
''' The recipes (Meal): add and edit through FmAddDish, delete one no meal plan uses.
''' </summary>
Friend Class FmDishList
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' These are the rows last read by RefreshDishes, in the same order as LBDishes. Selected maps
	''' the chosen text back to one of them.
	''' </summary>
	Private Dishes As DataTable

	Private Sub FmDishList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		RefreshDishes()
	End Sub

	Private Sub RefreshDishes()
		Dishes = DBTable("Select MealId, MealCode, Description from Meal order by Description")
		LBDishes.Items.Clear()
		For Each R As DataRow In Dishes.Rows
			LBDishes.Items.Add(R("Description") & "")
		Next
	End Sub

	''' <summary>
	''' The recipe selected, Nothing (after a message) when none is.
	''' </summary>
	Private Function Selected(ByVal Msg As String) As DataRow
		For Each R As DataRow In Dishes.Rows
			' The row is found by description, not by index, so with two recipes of the same name
			' the first one is returned. With nothing selected every row fails and the message is
			' shown.
			If LBDishes.SelectedIndex >= 0 AndAlso R("Description") & "" = LBDishes.SelectedItem Then Return R
		Next
		MsgBox(Msg, MsgBoxStyle.OkOnly, Security.Title)
		Return Nothing
	End Function

	Private Sub PBAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBAdd.Click
		Dim F As New FmAddDish
		F.ShowDialog(Me)
		' The list is reloaded however the dialog closed.
		RefreshDishes()
	End Sub

	Private Sub PBEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBEdit.Click, LBDishes.DoubleClick
		Dim F As New FmAddDish, R As DataRow = Selected("A Recipe must be selected to edit it.")
		If R Is Nothing Then Exit Sub
		' MealId and MealCode together name a recipe, and every query in this form uses both.
		F.MealId = R("MealId")
		F.MealCode = R("MealCode")
		F.ShowDialog(Me)
		RefreshDishes()
	End Sub

	Private Sub PBDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDelete.Click
		Dim R As DataRow
		' Non-admins are turned away before any selection is asked for.
		If Not Security.IsAdmin Then
			MsgBox("Only Administrative users may delete recipes.")
			Exit Sub
		End If
		R = Selected("A Recipe must be selected to delete it.")
		If R Is Nothing Then Exit Sub
		' PlanFood rows with MealTimeCode 'Z' do not count as a use. Any other row for this recipe
		' blocks the delete.
		If DBTable("Select PlanId from PlanFood where MealId = ? and MealCode = ? and MealTimeCode <> 'Z'", R("MealId"), R("MealCode")).Rows.Count > 0 Then
			MsgBox("Unable to delete the recipe, it is used in a Meal Plan. It must first be removed from all Meal Plans.", MsgBoxStyle.OkOnly, Security.Title)
		ElseIf MsgBox("If you delete this recipe you will not be able to restore it. Are you sure you want to delete the recipe?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
			' The recipe's own 'Z' rows go before the Meal row, so no PlanFood row is left naming
			' it.
			DBExecute("Delete from PlanFood where MealTimeCode = 'Z' and MealId = ? and MealCode = ?", R("MealId"), R("MealCode"))
			DBExecute("Delete from Meal where MealId = ? and MealCode = ?", R("MealId"), R("MealCode"))
			RefreshDishes()
		End If
	End Sub

	Private Sub PBDone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDone.Click
		Close()
	End Sub

	Private Sub PBHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBHelp.Click
		AppHelp(Me, "Recipes.htm", "N")
	End Sub

End Class
