' Handles the plan form's food and recipe lists, the add, edit and delete of foods and recipes in
' the database, the grid menu actions on the current day's meals, and checking, saving, printing
' and viewing the plan. A list selection is matched to its record by walking DsFoods or DsDishes
' until the description equals the selected text. That record's id and code pair is then passed to
' another form or built into SQL. The copy and cut actions fill CopyFood and CopyMeal, and paste
' reads them back. Changed marks unsaved edits and is cleared after each save, and every save path
' runs ValidScreen first.
Option Strict Off
Option Explicit On
Partial Friend Class FmAddPlan
	Inherits System.Windows.Forms.Form

	' This form may be launched to add a plan meal plans

	' The combo and list boxes are filled with different data. DsFoods
	' DsDishes allow us to keep existing recordset and dataset without having
	' to read the values back from the controls in order to locate the
	' existing record
	
	' Define the plan
	
	' Handle Copy, Paste, and Cut
	
	Private Sub LBDishes_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles LBDishes.MouseDown
		' The popup is created on every mouse down but shown only on a right click.
		Dim Nutrition As New FmNutPopUp
		
		' Without a selection there is no description to match, so the handler returns before
		' moving the recordset.
		If LBDishes.SelectedIndex = -1 Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			' The walk stops at the first row whose Description equals the selected text, so if
			' two recipes share a description the earlier one is used.
			DsDishes.MoveFirst()
			Do While DsDishes.Fields("Description").Value <> LBDishes.SelectedItem 
				DsDishes.MoveNext()
			Loop 
			' A recipe is identified by the MealId and MealCode pair, so both are passed along
			' with the description.
			Nutrition.MealId = DsDishes.Fields("MealId").value
			Nutrition.MealCode = DsDishes.Fields("MealCode").value
			Nutrition.Description = DsDishes.Fields("Description").value
			Nutrition.ShowDialog(Me)
		ElseIf eventArgs.Button = System.Windows.Forms.MouseButtons.Left And eventArgs.Clicks = 1 Then 
			' The drag data is only a marker, "M" for a recipe here and "F" for a food below; the
			' selected item itself is not put in the drag.
			LBDishes.DoDragDrop("M", System.Windows.Forms.DragDropEffects.Copy)
		End If
	End Sub
	
	Private Sub LBFoods_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LBFoods.DoubleClick
		' A double click does the same as pressing the Select button.
		PBSelect_Click(PBSelect, Nothing)
	End Sub
	
	Private Sub LBFoods_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles LBFoods.MouseDown
		Dim Nutrition As New FmNutPopUp
		
		If LBFoods.SelectedIndex = -1 Then Exit Sub
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			' Same lookup by description as for recipes.
			MoveToSelectedFood()
			Nutrition.FoodId = DsFoods.Fields("FoodId").value
			Nutrition.FoodCode = DsFoods.Fields("FoodCode").value
			' Foods take their description from the qualified field "Food.Description", not the
			' plain "Description" used for recipes.
			Nutrition.Description = DsFoods.Fields("Food.Description").value
			Nutrition.Favorite = DsFoods.Fields("Favorite").value
			Nutrition.ShowDialog(Me)
		ElseIf eventArgs.Button = System.Windows.Forms.MouseButtons.Left And eventArgs.Clicks = 1 Then 
			' Drag and Drop subsystem triggered when user left clicks on item
			LBFoods.DoDragDrop("F", System.Windows.Forms.DragDropEffects.Copy)
		End If
	End Sub

	Private Sub LBFoods_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LBFoods.MouseMove
		' The tooltip shows the full text only when the item under the pointer is wider than the
		' list. For example, text measuring 300 pixels in a list 200 pixels wide sets the tooltip,
		' and a 150 pixel item clears it.
		Dim p As Point = New Point(e.X, e.Y)
        Dim i As Integer = LBFoods.IndexFromPoint(p)
        If i > -1 Then
            Dim s As String = LBFoods.Items(i).ToString()
            ' A Graphics object is created on each move just to measure the text, and it is
            ' disposed afterwards.
            Dim g As Graphics = LBFoods.CreateGraphics()
            Dim fsize As SizeF = g.MeasureString(s, LBFoods.Font)
            If fsize.Width > LBFoods.ClientRectangle.Width Then
                ToolTip1.SetToolTip(LBFoods, s)
            Else
                ToolTip1.SetToolTip(LBFoods, "")
            End If
            g.Dispose()
        End If
	End Sub
	
	Private Sub PBAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAdd.Click
		
		Dim AddFood As FmAddFood
		Dim AddDish As FmAddDish
		
		If RBFood.Checked Then
			AddFood = New FmAddFood
			AddFood = New FmAddFood
			AddFood.ShowDialog(Me) ' display for purpose of adding a food
            ' After the dialog the food list is refilled by rerunning the search when there is
            ' search text; with no text there is no query to rerun, so the list is emptied.
            If Len(EnFood.Text) > 0 Then
                PBSearch_Click(PBSearch, New System.EventArgs())
            Else
                LBFoods.Items.Clear()
            End If
        Else
			AddDish = New FmAddDish
			AddDish.ShowDialog(Me)
			' The recipe list is reloaded so that a new recipe appears in it.
			RefreshDishes()
		End If
	End Sub
	
	Private Sub PBEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBEdit.Click
		
		Dim AddFood As FmAddFood
		Dim AddDish As FmAddDish
		
		
		If RBFood.Checked Then
			AddFood = New FmAddFood
			If LBFoods.SelectedIndex = -1 Then
				MsgBox("A food must be selected to edit it.", MsgBoxStyle.OKOnly, Security.Title)
				Exit Sub
			End If
			MoveToSelectedFood()
			' Passing the FoodId and FoodCode pair opens the food dialog on the existing record
			' instead of a blank one.
			AddFood.FoodId = DsFoods.Fields("FoodId").Value
			AddFood.FoodCode = DsFoods.Fields("FoodCode").Value
			AddFood.ShowDialog(Me)
            If Len(EnFood.Text) > 0 Then
                PBSearch_Click(PBSearch, New System.EventArgs())
            Else
                LBFoods.Items.Clear()
            End If
        Else
			AddDish = New FmAddDish
			If LBDishes.SelectedIndex = -1 Then
				MsgBox("An Recipe must be selected in order to edit.", MsgBoxStyle.OKOnly, Security.Title)
				Exit Sub
			End If
			' This uses the same walk by description as the right-click lookup, so the first
			' matching recipe is the one edited.
			DsDishes.MoveFirst()
			Do While DsDishes.Fields("Description").Value <> LBDishes.SelectedItem 
				DsDishes.MoveNext()
			Loop 
			AddDish.MealId = DsDishes.Fields("MealId").Value
			AddDish.MealCode = DsDishes.Fields("MealCode").Value
			AddDish.ShowDialog(Me)
			RefreshDishes()
		End If
	End Sub
	
	Private Sub PBDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDelete.Click
		Dim Sql As String
		
		' See if the item is being used in a meal or meal plan...  First get
		' information from display.  The database is always referenced by an ID
		' so we need the ID to construct the Delete statement.  Get information
		' besides ID for better error reporting and confirmation
		
		Dim Record As New CADORecordset
		
		If RBFood.Checked Then
			If LBFoods.SelectedIndex <> -1 Then
				' For foods, the user confirms before the usage check runs; the recipe branch
				' below checks usage first and asks afterwards.
				If MsgBox("If you delete this food it will be permanently deleted from the database. " & "If you are trying to remove a food from the meal plan right mouse click on the food and choose remove. " & "Are you sure you want to delete the food?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
					MoveToSelectedFood()
					' A food counts as in use if any PlanFood row has its FoodId and FoodCode.
					' Apostrophes in the code are doubled for the SQL literal, and appending ""
					' turns a Null field into an empty string.
					Sql = "Select PlanId from PlanFood where FoodId = " & DsFoods.Fields("FoodId").Value
					Sql = Sql & " and FoodCode = '" & Replace(DsFoods.Fields("FoodCode").Value & "", "'", "''") & "'"
					Record.Open(Sql, DB)
					' Any matching row blocks the delete, and the message points the user to
					' removing the food from plans and meals first.
					If Record.RecordCount > 0 Then
						MsgBox("Unable to delete food it is used in a Meal and/or Meal Plan. It must first be removed from all Meal Plans and Meals.", MsgBoxStyle.OKOnly, Security.Title)
						Exit Sub
					End If
					' The food row and then its weight and nutrient rows are deleted by the same
					' key, in three separate statements.
					DC.Execute("Delete from Food where FoodId = " & DsFoods.Fields("FoodId").Value & " and FoodCode = '" & Replace(DsFoods.Fields("FoodCode").Value & "", "'", "''") & "'")
					DC.Execute("Delete from FoodWeight where FoodId = " & DsFoods.Fields("FoodId").Value & " and FoodCode = '" & Replace(DsFoods.Fields("FoodCode").Value & "", "'", "''") & "'")
					DC.Execute("Delete from FoodNutDef where FoodId = " & DsFoods.Fields("FoodId").Value & " and FoodCode = '" & Replace(DsFoods.Fields("FoodCode").Value & "", "'", "''") & "'")
					' The food list is refreshed in the same way as after an add or edit.
					If Len(EnFood.Text) > 0 Then
						PBSearch_Click(PBSearch, New System.EventArgs())
					Else
						LBFoods.Items.Clear()
					End If
				End If
			Else
				MsgBox("A food must be selected to delete it.", MsgBoxStyle.OKOnly, Security.Title)
			End If
		Else
			If LBDishes.SelectedIndex = -1 Then
				MsgBox("An Recipe must be selected in order to delete.", MsgBoxStyle.OKOnly, Security.Title)
				Exit Sub
			End If
			DsDishes.MoveFirst()
			Do While DsDishes.Fields("Description").Value <> LBDishes.SelectedItem 
				DsDishes.MoveNext()
			Loop 
			Sql = "Select PlanId from PlanFood where MealId = " & DsDishes.Fields("MealId").Value
			' Only PlanFood rows with a PlanId or ClientId above zero block the delete; rows where
			' both are zero do not, and they are removed along with the recipe below.
			Sql = Sql & " and MealCode = '" & Replace(DsDishes.Fields("MealCode").Value & "", "'", "''") & "' and (PlanId > 0 or ClientId > 0)"
			Record.Open(Sql, DB)
			If Record.RecordCount > 0 Then
				MsgBox("Unable to delete Recipe, it is used in a Meal Plan. It must first be removed from all Meal Plans.", MsgBoxStyle.OKOnly, Security.Title)
				Exit Sub
			End If
			If MsgBox("Are you sure you want to delete this recipe?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
				Sql = "Delete from Meal where MealId = " & DsDishes.Fields("MealId").Value & " and "
				Sql = Sql & "MealCode = '" & Replace(DsDishes.Fields("MealCode").Value & "", "'", "''") & "'"
				DC.Execute(Sql)
				' Every remaining PlanFood row that points to the deleted recipe is removed so
				' that no row is left pointing to it.
				Sql = "Delete from PlanFood where MealId = " & DsDishes.Fields("MealId").Value & " and "
                Sql = Sql & "MealCode = '" & Replace(DsDishes.Fields("MealCode").Value & "", "'", "''") & "' "
                DC.Execute(Sql)
                RefreshDishes()
            End If
        End If
    End Sub

    Private Sub ABAlternatives_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABAlternatives.Click
        Dim bind As New FmFoodAlternatives
        Dim i As Short

        ' The alternatives dialog receives the current menu food. Unless it is cancelled, the food
        ' it returns replaces the menu food.
        bind.Food = MenuFood
        bind.ShowDialog(Me)
        If bind.CancelFlag = True Then Exit Sub
        ' The position is read before Remove so that the replacement is inserted at the same slot.
        ' The day number is the selected tab index plus one.
        i = Plan.GetDay(TBDays.SelectedTab.Index + 1).GetMeal(MenuFood.MealTimeCode).GetIndex(MenuFood)
        Plan.GetDay(TBDays.SelectedTab.Index + 1).GetMeal(MenuFood.MealTimeCode).Remove(MenuFood)
        ' The grid is reloaded between the remove and the insert.
        GRPlan.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
        Plan.GetDay(TBDays.SelectedTab.Index + 1).GetMeal(MenuFood.MealTimeCode).Insert(bind.Food, i)
    End Sub

    Public Sub ABCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABCopy.Click
        ' The items are cloned so that later edits to the plan do not change what was copied. Both
        ' a food and a meal can be held at once.
        If Not MenuFood Is Nothing Then CopyFood = MenuFood.Clone()
        If Not MenuMeal Is Nothing Then CopyMeal = MenuMeal.Clone()
        CopyFlag = True
    End Sub

    Public Sub ABCut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABCut.Click
        If Not MenuFood Is Nothing Then CopyFood = MenuFood.Clone()
        If Not MenuMeal Is Nothing Then CopyMeal = MenuMeal.Clone()
        CopyFlag = True
        ' Cutting a single food goes through the Remove handler. When a meal is the menu target,
        ' every item at that meal time on the current day is removed.
        If MenuMeal Is Nothing Then
            ABRemove_Click(ABRemove, New System.EventArgs())
        Else
            Plan.GetDay(TBDays.SelectedTab.Index + 1).GetMeal(MenuMeal.MealTimeCode).RemoveAll()
            Changed = True
        End If
    End Sub

    Public Sub ABPaste_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABPaste.Click
        Dim Index As Short
        ' A copied food takes priority over a copied meal. Add returns False when the food is
        ' already in that meal, and the paste is then refused; the result of adding a meal is not
        ' checked.
        If Not CopyFood Is Nothing Then
            If Not Plan.GetDay(TBDays.SelectedTab.Index + 1).GetMeal(CopyMealTimeCode).Add(CopyFood) Then
                MsgBox("Unable to paste, food already exists.", MsgBoxStyle.OKOnly, Security.Title)
                Exit Sub
            End If
        Else
            Plan.GetDay(TBDays.SelectedTab.Index + 1).GetMeal(CopyMealTimeCode).Add(CopyMeal)
        End If
        ' The meal time code picks the top-level grid row; for example "L" gives row 2, and the
        ' last child row of that row becomes active so that the pasted item is selected. Any other
        ' code leaves Index at 0.
        Select Case CopyMealTimeCode
            Case "B"
                Index = 0
            Case "S"
                Index = 1
            Case "L"
                Index = 2
            Case "T"
                Index = 3
            Case "D"
                Index = 4
            Case "U"
                Index = 5
        End Select
        GRPlan.ActiveRow = GRPlan.Rows(Index).ChildBands(0).Rows(CInt(GRPlan.Rows(Index).ChildBands(0).Rows.Count - 1))
        Changed = True
    End Sub

    Public Sub ABRemove_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABRemove.Click
        ' The food is removed from the meal named by its own meal time code on the current day,
        ' and the nutrition info is refreshed afterwards.
        Plan.GetDay(TBDays.SelectedTab.Index + 1).GetMeal(MenuFood.MealTimeCode).Remove(MenuFood)
        GRPlan.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
        RefreshInfo()
        Changed = True
    End Sub

    Private Sub ABMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABMoveUp.Click
        ' After the move, the active row is set again to the row at the active row's index within
        ' the same parent's child band.
        Plan.GetDay(TBDays.SelectedTab.Index + 1).GetMeal(CopyMealTimeCode).MoveUp(MenuFood)
        GRPlan.ActiveRow = GRPlan.ActiveRow.ParentRow.ChildBands(0).Rows(GRPlan.ActiveRow.Index)
    End Sub

    Private Sub ABMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABMoveDown.Click
        Plan.GetDay(TBDays.SelectedTab.Index + 1).GetMeal(CopyMealTimeCode).MoveDown(MenuFood)
        GRPlan.ActiveRow = GRPlan.ActiveRow.ParentRow.ChildBands(0).Rows(GRPlan.ActiveRow.Index)
    End Sub

    Public Sub ABView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABViewEdit.Click
        ' IsRecipe decides whether the recipe dialog or the food dialog opens, each keyed by its
        ' id and code pair.
        If MenuFood.IsRecipe Then
            Dim DishForm As New FmAddDish
            DishForm.MealId = MenuFood.MealId
            DishForm.MealCode = MenuFood.MealCode
            DishForm.ShowDialog(Me)
        Else
            Dim FoodForm As New FmAddFood
            FoodForm.FoodId = MenuFood.FoodId
            FoodForm.FoodCode = MenuFood.FoodCode
            FoodForm.ShowDialog(Me)
        End If
        RefreshInfo()
    End Sub

    Private Sub ABFavorite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABFavorite.Click
        ' Favorite is toggled by passing the opposite of its current value.
        MenuFood.MakeFavorite(Not MenuFood.Favorite)
    End Sub

    Private Function ValidScreen() As Boolean
        ' The result stays False unless every check passes. Each failing check shows a message,
        ' and the function exits at the first failure.
        ValidScreen = False
        ' The user selected valid menu options, make sure that data in plan is correct

        ' Only an administrator can create a plan.
        If Not Security.IsAdmin Then
            ' Only administrators pass this check, so the Save, OK, Print and View handlers, which
            ' all call ValidScreen, do nothing for other users.
            MsgBox("Only Administrative users may change plans.")
            Exit Function
        End If

        ' DeQuote runs on the name and the result is written back to both the text box and the
        ' plan, before the check for an empty name.
        EnPlan.Text = DeQuote(EnPlan.Text, False)
        Plan.Description = EnPlan.Text
        ' Name (Plan)
        If Len(Trim(EnPlan.Text)) < 1 Then
            MsgBox("The Plan must have a name.", MsgBoxStyle.OKOnly, Security.Title)
            EnPlan.Focus()
            Exit Function
        End If
        ' Start Date
        If EnDate.Visible And Not IsDate(EnDate.Text) Then
            MsgBox("The Plan must have a valid start date.", MsgBoxStyle.OKOnly, Security.Title)
            EnDate.Focus()
            Exit Function
        End If
        Plan.StartDate = EnDate.Value
        ' Every day should have foods...
        If Not Plan.AllDaysHaveFood() Then
            MsgBox("At least one day has no food or recipes. Add Recipes and/or Foods or remove the day.", MsgBoxStyle.OKOnly, Security.Title)
        Else
            ValidScreen = True
        End If
    End Function

    Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
        ' OK saves and closes the form, while Save keeps it open and confirms with a message; both
        ' clear Changed after saving.
        If ValidScreen() Then
            Plan.Save()
            Changed = False
            Me.Close()
        End If
    End Sub

    Private Sub PBSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBSave.Click
        If ValidScreen() Then
            Plan.Save()
            Changed = False
            MsgBox("Saved", MsgBoxStyle.OKOnly, Security.Title)
        End If
    End Sub

    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

    Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
        ' A PlanId of zero means a new plan, so the help page for adding plans opens; otherwise
        ' the page for editing plans opens.
        If PlanId = 0 Then
            AppHelp(Me, "Add_Meal_Plans.html", "N")
        Else
            AppHelp(Me, "Editing_Meal_Plans.htm", "N")
        End If
    End Sub

    Private Sub PBPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBPrint.Click, PBView.Click
        Dim PrintFood As FmNutReport
        Dim CanPrint As Boolean = False

        ' This proc executes Print and View reports
        Dim Gen As New CReport
        ' Print and View share this handler, and the name of the sender tells them apart. The demo
        ' block applies only to printing, so viewing still works in the demo.
        If sender.Name = "PBPrint" Then CanPrint = True
        If Security.Demo And CanPrint Then
            MsgBox("Reports may not be printed from the Demonstration Copy. Please contact " & GetReg("Supplier", "Sample Supplier Ltd.") & " at " & GetReg("SupplierPhone", "(555)010-0100") & " to purchase " & Security.Title & ".", MsgBoxStyle.OKOnly, Security.Title)
            Exit Sub
        End If
        ' The wait cursor is set before the checks, so it is already showing if a check fails and
        ' the handler returns.
        Cursor.Current = Cursors.WaitCursor
        ' Validate
        If Not ValidScreen() Then Exit Sub
        ' Save menu
        Plan.Save()
        Changed = False
        ' Post the report viewer
        PrintFood = New FmNutReport
        PrintFood.PlanId = Plan.PlanId
        PrintFood.PlanCode = Plan.PlanCode
        ' The current client is passed only when the form has a nonzero ClientId.
        If ClientId <> 0 Then PrintFood.Client = FMain.Client ' get current client
        PrintFood.ShowDialog(Me)
    End Sub

End Class
