Option Strict Off
Option Explicit On
''' <summary>
''' Adds (MealId 0) or edits the recipe MealId/MealCode: a Meal row (name, what it makes, servings,
''' directions, tip) and its ingredients, PlanFood rows with MealTimeCode "Z" (PlanId, ClientId and
''' Day 0) holding the food, its unit (FoodWeight) and the amount. A new recipe goes under code "E"
''' on a master copy (registry Master) and "U" otherwise, with the next MealId of that code.
''' </summary>
Friend Class FmAddDish
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' 0 means a new recipe; PBOk_Click then assigns the new MealId and MealCode.
	''' </summary>
	Public MealId As Long = 0
	Public MealCode As String = ""

	''' <summary>
	''' The recipe's ingredients, held in the same order as LBIngredients so that a list index is a
	''' row index.
	''' </summary>
	Private Ingredients As DataTable
	''' <summary>
	''' The last search result, where each LBFoods index matches a row index.
	''' </summary>
	Private Foods As DataTable
	''' <summary>
	''' The units of the food picked, bound to CmFoodUnit with WeightId as its value.
	''' </summary>
	Private Units As DataTable

	Private Sub FmAddDish_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim SQL As String, T As DataTable
		' The join drops an ingredient whose Food or FoodWeight row is missing. For a new recipe
		' the query still gives the table its columns, which PBAddFood_Click fills.
		SQL = "Select PlanFood.FoodId, PlanFood.FoodCode, PlanFood.WeightId, PlanFood.Amount, Food.Description, FoodWeight.Description as Units "
		SQL &= "from PlanFood, Food, FoodWeight where PlanFood.MealTimeCode = 'Z' and PlanFood.MealId = ? and PlanFood.MealCode = ? and "
		SQL &= "Food.FoodId = PlanFood.FoodId and Food.FoodCode = PlanFood.FoodCode and FoodWeight.FoodId = PlanFood.FoodId and "
		SQL &= "FoodWeight.FoodCode = PlanFood.FoodCode and FoodWeight.WeightId = PlanFood.WeightId"
		Ingredients = DBTable(SQL, MealId, MealCode)
		If MealId > 0 Then
			T = DBTable("Select Description, WeightUnits, Recipie, Tip, Amount, Serving, ServingUnits from Meal where MealId = ? and MealCode = ?", MealId, MealCode)
			If T.Rows.Count > 0 Then
				' Appending "" turns null columns into empty text.
				EnDescription.Text = T.Rows(0)("Description") & ""
				EnAmount.Text = T.Rows(0)("Amount") & ""
				EnWeightUnits.Text = T.Rows(0)("WeightUnits") & ""
				EnServing.Text = T.Rows(0)("Serving") & ""
				EnServingUnits.Text = T.Rows(0)("ServingUnits") & ""
				EnRecipe.Text = T.Rows(0)("Recipie") & ""
				EnTip.Text = T.Rows(0)("Tip") & ""
			End If
		Else
			Me.Text = "Add Recipe"
			EnServing.Text = "1"
		End If
		RefreshIngredients()
	End Sub

	Private Sub RefreshIngredients()
		LBIngredients.Items.Clear()
		For Each R As DataRow In Ingredients.Rows
			' Each entry reads amount, unit and food name.
			LBIngredients.Items.Add(NumtoFrac(R("Amount")) & " " & R("Units") & " " & R("Description"))
		Next
	End Sub

	Private Sub PBSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBSearch.Click
		LBFoods.Items.Clear()
		' Unbinds the units so that the previous food's units are not left on offer during a new
		' search.
		CmFoodUnit.DataSource = Nothing
		' The trimmed text may match anywhere in the description, so empty text lists every food.
		Foods = DBTable("Select FoodId, FoodCode, Description from Food where Description like ? order by Description", "%" & Trim(EnFood.Text) & "%")
		For Each R As DataRow In Foods.Rows
			LBFoods.Items.Add(R("Description") & "")
		Next
		If Foods.Rows.Count = 0 Then MsgBox("No Foods with this criteria found.", MsgBoxStyle.OkOnly, Security.Title)
	End Sub

	''' <summary>
	''' The units of the food picked, its default unit first chosen.
	''' </summary>
	Private Sub LBFoods_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LBFoods.SelectedIndexChanged
		Dim F As DataRow
		If LBFoods.SelectedIndex < 0 Then Exit Sub
		F = Foods.Rows(LBFoods.SelectedIndex)
		Units = DBTable("Select WeightId, Description from FoodWeight where FoodId = ? and FoodCode = ? order by WeightId", F("FoodId"), F("FoodCode"))
		CmFoodUnit.DataSource = Units
		CmFoodUnit.DisplayMember = "Description"
		CmFoodUnit.ValueMember = "WeightId"
		' The amount becomes 1 only when it is empty, so a typed amount is kept.
		If EnFoodAmount.Text = "" Then EnFoodAmount.Text = "1"
	End Sub

	Private Sub PBAddFood_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBAddFood.Click, LBFoods.DoubleClick
		Dim F As DataRow, R As DataRow
		If LBFoods.SelectedIndex < 0 OrElse CmFoodUnit.SelectedIndex < 0 Then
			MsgBox("Select a food and its units to add it.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		If Not IsNumber(EnFoodAmount.Text) OrElse Val(EnFoodAmount.Text) <= 0 Then
			MsgBox("Enter a valid amount of the food.", MsgBoxStyle.OkOnly, Security.Title)
			EnFoodAmount.Focus()
			Exit Sub
		End If
		F = Foods.Rows(LBFoods.SelectedIndex)
		R = Ingredients.NewRow
		R("FoodId") = F("FoodId")
		R("FoodCode") = F("FoodCode")
		R("Description") = F("Description")
		' Both the WeightId and the displayed unit name are stored, so RefreshIngredients can show
		' the row without querying again.
		R("WeightId") = CmFoodUnit.SelectedValue
		R("Units") = CmFoodUnit.Text
		R("Amount") = CDbl(EnFoodAmount.Text)
		Ingredients.Rows.Add(R)
		RefreshIngredients()
	End Sub

	Private Sub PBRemoveFood_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBRemoveFood.Click
		If LBIngredients.SelectedIndex < 0 Then
			MsgBox("Select an ingredient to remove it.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		' Only the in-memory table changes; the database is untouched until OK.
		Ingredients.Rows.RemoveAt(LBIngredients.SelectedIndex)
		RefreshIngredients()
	End Sub

	Private Function ValidScreen() As Boolean
		' The name is passed through DeQuote and trimmed, and the field shows the result.
		EnDescription.Text = Trim(DeQuote(EnDescription.Text))
		If EnDescription.Text = "" Then
			MsgBox("Enter a name for the recipe.", MsgBoxStyle.OkOnly, Security.Title)
			EnDescription.Focus()
		ElseIf Not IsNumber(EnAmount.Text) Then
			MsgBox("Enter the amount the recipe makes.", MsgBoxStyle.OkOnly, Security.Title)
			EnAmount.Focus()
		ElseIf Not IsNumber(EnServing.Text) OrElse Val(EnServing.Text) <= 0 Then
			' Serving divides every ingredient (CNuts, CFood).
			MsgBox("Enter the number of servings the recipe makes.", MsgBoxStyle.OkOnly, Security.Title)
			EnServing.Focus()
		ElseIf Ingredients.Rows.Count = 0 Then
			MsgBox("Add at least one ingredient to the recipe.", MsgBoxStyle.OkOnly, Security.Title)
			EnFood.Focus()
		Else
			Return True
		End If
		Return False
	End Function

	Private Sub PBOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBOk.Click
		Dim T As DataTable
		If Not ValidScreen() Then Exit Sub
		If MealId = 0 Then
			' The new id is one above the highest MealId of that code, or 1 when there is none; a
			' highest of 41 gives 42.
			MealCode = If(GetReg("Master", "False") = "True", "E", "U")
			T = DBTable("Select Max(MealId) from Meal where MealCode = ?", MealCode)
			MealId = If(IsDBNull(T.Rows(0)(0)), 1, T.Rows(0)(0) + 1)
			DBExecute("Insert into Meal (MealId, MealCode, Description, WeightUnits, Recipie, Tip, Amount, Serving, ServingUnits) Values (?, ?, ?, ?, ?, ?, ?, ?, ?)", _
				MealId, MealCode, EnDescription.Text, EnWeightUnits.Text, EnRecipe.Text, EnTip.Text, CDbl(EnAmount.Text), CDbl(EnServing.Text), EnServingUnits.Text)
		Else
			DBExecute("Update Meal set Description = ?, WeightUnits = ?, Recipie = ?, Tip = ?, Amount = ?, Serving = ?, ServingUnits = ? where MealId = ? and MealCode = ?", _
				EnDescription.Text, EnWeightUnits.Text, EnRecipe.Text, EnTip.Text, CDbl(EnAmount.Text), CDbl(EnServing.Text), EnServingUnits.Text, MealId, MealCode)
			' The old ingredient rows are deleted and the loop below rewrites them from
			' Ingredients, so removed ingredients disappear.
			DBExecute("Delete from PlanFood where MealTimeCode = 'Z' and MealId = ? and MealCode = ?", MealId, MealCode)
		End If
		For Each R As DataRow In Ingredients.Rows
			' PlanId 0, empty PlanCode, ClientId 0, Day 0 and MealAmt 0 are fixed values; the rows
			' are found again by MealTimeCode 'Z' with MealId and MealCode.
			DBExecute("Insert into PlanFood (PlanId, PlanCode, ClientId, [Day], MealTimeCode, MealId, MealCode, FoodId, FoodCode, WeightId, Amount, MealAmt) Values (0, '', 0, 0, 'Z', ?, ?, ?, ?, ?, ?, 0)", _
				MealId, MealCode, R("FoodId"), R("FoodCode"), R("WeightId"), R("Amount"))
		Next
		Close()
	End Sub

	Private Sub PBCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBCancel.Click
		' Cancel writes nothing, and any changes to Ingredients are dropped with the form.
		Close()
	End Sub

	Private Sub PBHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBHelp.Click
		AppHelp(Me, "Recipes.htm", "N")
	End Sub

End Class
