Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class FmAddPlan
    Inherits System.Windows.Forms.Form

#Region "Grid Plan Events"
    ''' <summary>
    ''' Only the GRAmount column is checked. Underscores are removed before the number test, and
    ''' text that fails the test cancels the exit from edit mode, so the user stays in the cell
    ''' until the amount is valid.
    ''' </summary>
    Private Sub GRPlan_BeforeExitEditMode(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeExitEditModeEventArgs) Handles GRPlan.BeforeExitEditMode
        Dim Amt As String
        If GRPlan.ActiveCell.Column.Key = "GRAmount" Then
            Amt = GRPlan.ActiveCell.Text.Replace("_", "")
            If Not IsNumber(Amt) Then
                MsgBox("A valid number must be entered.", MsgBoxStyle.OkOnly, Security.Title)
                CType(e, System.ComponentModel.CancelEventArgs).Cancel = True
                Exit Sub
            End If
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Edits to three columns are handled. MealSelected keeps exactly one meal selected per day.
    ''' GRAmount and GRUnits commit the edit to the row's object and refresh the totals.
    ''' </summary>
    Private Sub GRPlan_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GRPlan.CellChange
        Dim Day As CDay
        Dim I As Short
        Dim Meal As CMeal
        Dim MealX As CMeal
        Dim ex As Exception
        ' Works like the meal switch in GRPlan_AfterRowActivate, but it starts from a ticked or
        ' unticked checkbox rather than from an activated food row.
        If e.Cell.Column.Key = "MealSelected" Then
            MealX = e.Cell.Row.ListObject
            Day = Plan.GetDay(TBDays.SelectedTab.Index + 1)
            ' Looks for another meal that is still selected. If one is found, it is unselected and
            ' redrawn, the meal option is relabelled for the clicked meal, and the handler returns
            ' at once.
            For I = 0 To Day.GetIList().Count - 1
                Meal = Day.GetIList().Item(I)
                If Meal.MealSelected And Meal.MealTimeCode <> MealX.MealTimeCode Then
                    Meal.MealSelected = False
                    Day.OnListChanged(New System.ComponentModel.ListChangedEventArgs(System.ComponentModel.ListChangedType.ItemChanged, I))
                    e.Cell.Row.Update()
                    Select Case MealX.MealTimeCode
                        Case "B"
                            RBMeal.Text = "Breakfast"
                        Case "S"
                            RBMeal.Text = "Snack"
                        Case "L"
                            RBMeal.Text = "Lunch"
                        Case "T"
                            RBMeal.Text = "Snack"
                        Case "D"
                            RBMeal.Text = "Dinner"
                        Case "U"
                            RBMeal.Text = "Snack"
                    End Select
                    RefreshInfo()
                    Exit Sub
                End If
            Next I
            ' The loop found no other selected meal, so the clicked meal was the only selected
            ' one. Unticking it is refused and the tick is put back on both the cell and the meal
            ' object.
            If e.Cell.Text = "False" Then
                ' Let the user the the key point out that at least one meal must be entered for each day
                MsgBox("At least one meal must be selected.", MsgBoxStyle.OkOnly, Security.Title)
                e.Cell.Value = True
                MealX.MealSelected = True
                Day.OnListChanged(New System.ComponentModel.ListChangedEventArgs(System.ComponentModel.ListChangedType.ItemChanged, e.Cell.Row.Index))
            End If
            ' Commits the MealSelected value to the meal object whichever branch above ran.
            e.Cell.Row.Update()
        ElseIf e.Cell.Column.Key = "GRAmount" Then
            ' An exception from the commit or the refresh is caught and ignored. In that case
            ' Changed is not set.
            Try
                ' Update level2
                e.Cell.Row.Update()
                RefreshInfo()
                ' For a recipe, its ingredient rows in the first child band are refreshed with
                ' InitializeRow so they show the new amount.
                If e.Cell.Row.ListObject.GetType.ToString = "Fitness3.CFood" _
                  AndAlso e.Cell.Row.ListObject.isrecipe Then e.Cell.Row.ChildBands(0).Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)

                Changed = True
            Catch ex
            End Try


        ElseIf e.Cell.Column.Key = "GRUnits" Then
            ' Same commit, refresh and Changed sequence as GRAmount, without the recipe child
            ' refresh.
            Try
                ' Update level2
                e.Cell.Row.Update()
                RefreshInfo()
                Changed = True
            Catch ex
            End Try
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Runs for every row the grid initializes. Meal rows also get their note button caption from
    ''' the GRNotes cell.
    ''' </summary>
    Private Sub GRPlan_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GRPlan.InitializeRow
        If e.Row.HasChild = False Then
            e.Row.ExpandAll()
        End If

        ' Rows that are not meals, or meal bands without a GRButton column, get no caption.
        If e.Row.ListObject.GetType.ToString <> "Fitness3.CMeal" OrElse Not e.Row.Cells.Exists("GRButton") Then Exit Sub

        ' Show proper note button title
        If Len(e.Row.Cells("GRNotes").Value) > 0 Then
            e.Row.Cells("GRButton").Value = "Edit Note"
        Else
            e.Row.Cells("GRButton").Value = "Add Note"
        End If
    End Sub

    ''' <summary>
    ''' Opens the note editor for the clicked meal. The note needs a saved plan, so a plan that is
    ''' still new is validated and saved first. If validation fails, no dialog opens.
    ''' </summary>
    Private Sub GRPlan_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GRPlan.ClickCellButton
        Dim Note As New FmPlanNote
        Dim MealX As CMeal

        If PlanId = 0 Then
            If ValidScreen() Then
                'Save the record
                Plan.Save()
                Changed = False
            Else
                Exit Sub
            End If
        End If
        MealX = e.Cell.Row.ListObject
        ' The id and code come from Plan, not from the form's PlanId, so a plan saved just above
        ' passes its new id.
        Note.PlanId = Plan.PlanId
        Note.PlanCode = Plan.PlanCode
        Note.ClientId = ClientId
        Note.DayNumber = TBDays.SelectedTab.Index + 1
        Note.MealTimeCode = MealX.MealTimeCode
        Note.Notes = MealX.GRNotes
        Note.ShowDialog(Me)
        ' When the dialog is cancelled, the meal's notes and the button caption stay as they were.
        ' Otherwise the caption follows the new note: empty text gives "Add Note".
        If Not Note.CancelFlag Then
            MealX.GRNotes = Note.Notes
            If Note.Notes.Length > 0 Then
                e.Cell.Value = "Edit Note"
            Else
                e.Cell.Value = "Add Note"
            End If
            Changed = True
        End If
        Note.Dispose()
    End Sub

    ''' <summary>
    ''' On a right click, works out what lies under the pointer and prepares the context menu.
    ''' MenuMeal, MenuFood and CopyMealTimeCode are set for the menu actions, and each menu item is
    ''' enabled or disabled.
    ''' </summary>
    Private Sub GRPlan_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GRPlan.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim rows As Infragistics.Win.UltraWinGrid.RowsCollection = Nothing
            Dim uiElement As Infragistics.Win.UIElement = GRPlan.DisplayLayout.UIElement.LastElementEntered
            Dim cell As Infragistics.Win.UltraWinGrid.UltraGridCell = CType(uiElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell)), Infragistics.Win.UltraWinGrid.UltraGridCell)
            Dim header As Infragistics.Win.UltraWinGrid.HeaderUIElement = CType(uiElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.HeaderUIElement)), Infragistics.Win.UltraWinGrid.HeaderUIElement)

            ' Over a band header there is no cell, so the header is found through the element's
            ' ancestors and its row collection is used.
            If cell Is Nothing And header Is Nothing Then
                ' no cells. check other elements
                header = CType(uiElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.HeaderUIElement)), Infragistics.Win.UltraWinGrid.HeaderUIElement)
                If Not header Is Nothing Then
                    rows = CType(header.GetContext(GetType(Infragistics.Win.UltraWinGrid.RowsCollection)), Infragistics.Win.UltraWinGrid.RowsCollection)
                End If
            End If


            ' Disable the properties as required
            If Not cell Is Nothing AndAlso cell.Row.ListObject.GetType.ToString = "Fitness3.CMeal" Then
                MenuMeal = cell.Row.ListObject
                MenuFood = Nothing
                CopyMealTimeCode = cell.Row.ListObject.MealTimeCode
                ABViewEdit.Enabled = False
                ABFavorite.Enabled = False
                ABAlternatives.Enabled = False
                ABCopy.Enabled = True
                ABCut.Enabled = True
                ABPaste.Enabled = CopyFlag
                ABRemove.Enabled = False
                ABMoveUp.Enabled = False
                ABMoveDown.Enabled = False
                ' Search for Meal Record
            ElseIf Not rows Is Nothing AndAlso rows.Band.LevelCount = 1 Then
                MenuMeal = rows.ParentRow.ListObject
                MenuFood = Nothing
                CopyMealTimeCode = rows.ParentRow.ListObject.MealTimeCode
                ABViewEdit.Enabled = False
                ABFavorite.Enabled = False
                ABAlternatives.Enabled = False
                ABCopy.Enabled = True
                ABCut.Enabled = True
                ABPaste.Enabled = CopyFlag
                ABRemove.Enabled = False
                ABMoveUp.Enabled = False
                ABMoveDown.Enabled = False
            Else
                ' Any other header: paste only, into the meal time of the header's parent row.
                If Not rows Is Nothing Then
                    MenuFood = Nothing
                    MenuMeal = Nothing
                    CopyMealTimeCode = rows.ParentRow.ListObject.MealTimeCode
                    ABViewEdit.Enabled = False
                    ABAlternatives.Enabled = False
                    ABFavorite.Enabled = False
                    ABCopy.Enabled = False
                    ABCut.Enabled = False
                    ABPaste.Enabled = CopyFlag
                    ABRemove.Enabled = False
                    ABMoveUp.Enabled = False
                    ABMoveDown.Enabled = False
                ElseIf cell Is Nothing Then
                    ABViewEdit.Enabled = False
                    ABFavorite.Enabled = False
                    ABAlternatives.Enabled = False
                    ABCopy.Enabled = False
                    ABCut.Enabled = False
                    ABPaste.Enabled = False
                    ABRemove.Enabled = False
                    ABMoveUp.Enabled = False
                    ABMoveDown.Enabled = False
                Else ' Must be on a food
                    If cell.Row.ListObject.ToString = "Fitness3.CMeal" Then
                        MenuMeal = Nothing
                        MenuFood = Nothing
                        CopyMealTimeCode = cell.Row.ListObject.MealTimeCode
                        ABViewEdit.Enabled = False
                        ABFavorite.Enabled = False
                        ABAlternatives.Enabled = False
                        ABCopy.Enabled = False
                        ABCut.Enabled = False
                        ABPaste.Enabled = CopyFlag
                        ABRemove.Enabled = False
                        ABMoveUp.Enabled = False
                        ABMoveDown.Enabled = False
                    ElseIf cell.Row.ParentRow.ListObject.ToString = "Fitness3.CFood" Then
                        MenuFood = cell.Row.ListObject
                        MenuMeal = Nothing
                        CopyMealTimeCode = ""
                        ABViewEdit.Enabled = True
                        ABFavorite.Enabled = True
                        ABAlternatives.Enabled = True
                        If MenuFood.Favorite Then ABFavorite.Text = "Remove From &Favorites" Else ABFavorite.Text = "Add To &Favorites"
                        ABCopy.Enabled = True
                        ABCut.Enabled = False
                        ABPaste.Enabled = False
                        ABRemove.Enabled = False
                        ABMoveUp.Enabled = False
                        ABMoveDown.Enabled = False
                    Else ' Modifying existing food
                        MenuFood = cell.Row.ListObject
                        MenuMeal = Nothing
                        CopyMealTimeCode = cell.Row.ListObject.MealTimeCode
                        ' Get the options
                        ABViewEdit.Enabled = True
                        ABAlternatives.Enabled = True
                        If Not MenuFood.IsRecipe Then
                            ABFavorite.Enabled = True
                            If MenuFood.Favorite Then ABFavorite.Text = "Remove From &Favorites" Else ABFavorite.Text = "Add To &Favorites"
                        Else
                            ABFavorite.Enabled = False
                        End If
                        ABCopy.Enabled = True
                        ABCut.Enabled = True
                        ABPaste.Enabled = CopyFlag
                        ABRemove.Enabled = True
                        ' Move Up is off for the first row and Move Down is off for the last row,
                        ' judged by the row's index in its parent collection. A single food
                        ' disables both.
                        If cell.Row.ListIndex = 0 Then
                            ABMoveUp.Enabled = False
                        Else
                            ABMoveUp.Enabled = True
                        End If
                        If cell.Row.ListIndex = cell.Row.ParentCollection.Count - 1 Then
                            ABMoveDown.Enabled = False
                        Else
                            ABMoveDown.Enabled = True
                        End If
                    End If
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Works out which meal time the drop lands on, using the same cell and header lookup as
    ''' GRPlan_MouseUp, then adds the dragged recipe or food to that meal.
    ''' </summary>
    Private Sub GRPlan_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles GRPlan.DragDrop
        Dim MealTimeCode As String
        Dim rows As Infragistics.Win.UltraWinGrid.RowsCollection = Nothing
        Dim uiElement As Infragistics.Win.UIElement = GRPlan.DisplayLayout.UIElement.ElementFromPoint(GRPlan.PointToClient(New Point(e.X, e.Y)))
        Dim cell As Infragistics.Win.UltraWinGrid.UltraGridCell = CType(uiElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell)), Infragistics.Win.UltraWinGrid.UltraGridCell)
        Dim header As Infragistics.Win.UltraWinGrid.HeaderUIElement = CType(uiElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.HeaderUIElement)), Infragistics.Win.UltraWinGrid.HeaderUIElement)

        If cell Is Nothing And header Is Nothing Then
            ' no cells. check other elements
            header = CType(uiElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.HeaderUIElement)), Infragistics.Win.UltraWinGrid.HeaderUIElement)
            If Not header Is Nothing Then
                rows = CType(header.GetContext(GetType(Infragistics.Win.UltraWinGrid.RowsCollection)), Infragistics.Win.UltraWinGrid.RowsCollection)
            End If
        End If

        ' A drop on a band header uses the parent meal's time code. A drop on a meal row or on a
        ' food under a meal uses that row's code. Drops on rows inside a recipe, or where no cell
        ' is found, are ignored.
        If Not rows Is Nothing AndAlso Not rows.ParentRow Is Nothing Then
            MealTimeCode = rows.ParentRow.ListObject.MealTimeCode
        ElseIf cell Is Nothing Then
            Exit Sub
        ElseIf cell.Row.ListObject.ToString = "Fitness3.CMeal" Then
            MealTimeCode = cell.Row.ListObject.MealTimeCode
        ElseIf cell.Row.ParentRow.ListObject.ToString = "Fitness3.CFood" Then
            Exit Sub
        Else ' Must be on a food
            MealTimeCode = cell.Row.ListObject.MealTimeCode
        End If
        ' Drag text of "M" marks a recipe from LBDishes. Any other text is treated as a food from
        ' LBFoods.
        If e.Data.GetData(DataFormats.Text, True) = "M" Then
            DsDishes.MoveFirst()
            ' Walks DsDishes to the first record whose description matches the selected list line.
            ' The list was filled from DsDishes in record order by RefreshDishes.
            Do While DsDishes.Fields("Description").Value <> LBDishes.SelectedItem
                DsDishes.MoveNext()
            Loop
            MoveDish(DsDishes.Fields("MealId").value, DsDishes.Fields("MealCode").value, MealTimeCode)
        Else ' Move drop the food...
            MoveToSelectedFood()
            MoveFood(DsFoods.Fields("FoodId").value, DsFoods.Fields("FoodCode").value, MealTimeCode)
        End If
    End Sub
    ' Moves DsFoods to the food on LBFoods' selected line, found by its description. Like-named
    ' foods stand together in the sorted list: the n-th of them is the n-th record of that
    ' description.
    Private Sub MoveToSelectedFood()
        Dim Skip As Integer = LBFoods.SelectedIndex - LBFoods.Items.IndexOf(LBFoods.SelectedItem)
        DsFoods.MoveFirst()
        ' The loop stops on the first matching description once Skip has reached 0. Each match
        ' passed before that lowers Skip by one, so with Skip 2 the third "Apple" record is
        ' reached.
        Do While DsFoods.Fields("Food.Description").Value <> LBFoods.SelectedItem OrElse Skip > 0
            If DsFoods.Fields("Food.Description").Value = LBFoods.SelectedItem Then Skip -= 1
            DsFoods.MoveNext()
        Loop
    End Sub
    ''' <summary>
    ''' Any drag that carries data is accepted as a copy. What is dropped is decided in
    ''' GRPlan_DragDrop.
    ''' </summary>
    Private Sub GRPlan_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles GRPlan.DragEnter
        If e.Data Is Nothing Then Exit Sub
        e.Effect = DragDropEffects.Copy
    End Sub
#End Region
    Private Sub LBDishes_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LBDishes.SelectedIndexChanged
        If LBDishes.SelectedIndex > -1 Then
            ' Shows the selected recipe name as a tooltip, which helps when the name is wider than
            ' the list.
            ToolTip1.SetToolTip(LBDishes, LBDishes.SelectedItem)
        End If
    End Sub
    ''' <summary>
    ''' Selects the whole entry so typing replaces it. Making PBSearch the AcceptButton means
    ''' pressing Enter runs the search.
    ''' </summary>
    Private Sub EnFood_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnFood.Enter
        EnFood.SelectionStart = 0
        EnFood.SelectionLength = Len(EnFood.Text)
        AcceptButton = PBSearch
    End Sub

    ''' <summary>
    ''' Builds a query over each food joined to its default weight row, limited by the checked
    ''' databases, the category and the name text. It then fills LBFoods with the descriptions in
    ''' record order, which DsFoods stays open on for MoveToSelectedFood.
    ''' </summary>
    Private Sub PBSearch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBSearch.Click
        Dim SQL As String
        Dim Dr As System.Data.DataRowView
        Dim bUser As Boolean

        EnFood.Text = DeQuote(EnFood.Text)
        EnFood.Text = RemoveS(EnFood.Text)

        LBFoods.Items.Clear()
        ToolTip1.SetToolTip(LBFoods, "")
        ' No checked database means nothing to search, so the list is left empty.
        If CmDatabase.CheckedItems.Count = 0 Then
            MsgBox("At least one food database must be selected.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        SQL = "Select Food.FoodId, Food.FoodCode, GroupId, Food.Description, FoodWeight.Description, "
        SQL = SQL & "Favorite, DefaultWeightAmt, "
        SQL = SQL & "FoodWeight.WeightId, FoodWeight.Grams, FoodWeight.Amount, 0, 0 from Food, FoodWeight "
        SQL = SQL & "Where Food.FoodId = FoodWeight.FoodId and "
        SQL = SQL & "Food.FoodCode = FoodWeight.FoodCode and WeightId = DefaultWeightId and "
        SQL = SQL & "(Food.FoodCode in ("
        ' Each checked database adds its one-letter food code to the IN list. Favorites adds no
        ' code; it sets bUser so that favorite foods are added with an OR.
        For Each Item As Infragistics.Win.ValueListItem In CmDatabase.CheckedItems
            Select Case Item.DisplayText
                Case "USDA"
                    SQL = SQL & "'F', "
                Case "Canada"
                    SQL = SQL & "'C', "
                Case "Australia"
                    SQL = SQL & "'A', "
                Case "ElteTo"
                    SQL = SQL & "'E', "
                Case "User"
                    SQL = SQL & "'U', "
                Case "Favorites"
                    bUser = True
                Case "United Kingdom"
                    SQL = SQL & "'K', "
            End Select
        Next
        ' The SQL ending in "(" means no code was added. The only way this happens is when
        ' Favorites alone is checked, since at least one item is checked. Cutting 18 characters
        ' removes "Food.FoodCode in (" and leaves the opening "(". Otherwise the trailing ", " is
        ' cut and the IN list is closed, for example "in ('F', 'C') ".
        If SQL.Substring(SQL.Length - 1) = "(" Then
            SQL = SQL.Substring(0, SQL.Length - 18)
        Else
            SQL = SQL.Substring(0, SQL.Length - 2) & ") "
        End If
        ' Closes the outer parenthesis. With USDA and Favorites checked this gives "(Food.FoodCode
        ' in ('F') or Favorite = True) ". With Favorites alone it gives "(Favorite = True) ".
        If bUser Then
            If SQL.Substring(SQL.Length - 1) = "(" Then
                SQL = SQL & "Favorite = True) "
            Else
                SQL = SQL & "or Favorite = True) "
            End If
        Else
            SQL = SQL & ") "
        End If

        Dr = CmCategory.SelectedItem
        ' GroupId 0 is the "<All>" row added in PopulateCombos, so it adds no category filter.
        If Dr("GroupId") <> 0 Then
            SQL = SQL & "and GroupId = " & Dr("GroupId").ToString & " "
        End If

        If Len(Trim$(EnFood.Text)) > 0 Then
            ' Index 0 builds its condition with SQLLike. Index 1 matches names that start with the
            ' text, and any other index matches names that contain it.
            If CMSearch.SelectedIndex = 0 Then
                SQL = SQL & " and " & SQLLike("Food.Description", EnFood.Text)
            ElseIf CMSearch.SelectedIndex = 1 Then
                SQL = SQL & " and Food.Description like '" & Trim$(EnFood.Text) & "%' "
            Else
                SQL = SQL & " and Food.Description like '%" & Trim$(EnFood.Text) & "%' "
            End If
        End If


        SQL = SQL & " order by 3"

        DsFoods.Open(SQL, DB)
        Do While Not DsFoods.EOF
            ' Fields(3) is the fourth column, Food.Description, so each list line matches one
            ' DsFoods record in the same order.
            LBFoods.Items.Add((DsFoods.Fields(3).Value))
            DsFoods.MoveNext()

        Loop
        ' A message is shown when the search finds nothing. The empty list stays in place.
        If LBFoods.Items.Count = 0 Then
            MsgBox("No Foods with this criteria found.", MsgBoxStyle.OkOnly, Security.Title)
        End If
        ' Puts the cursor back in the search box with its text selected, ready for the next
        ' search. This happens only while the food panel is shown.
        If EnFood.Visible Then
            EnFood.Focus()
            EnFood.SelectionStart = 0
            EnFood.SelectionLength = Len(EnFood.Text)
        End If
    End Sub

    ''' <summary>
    ''' Switches the left panel to recipes: loads the recipe list and hides the food search,
    ''' database and category controls.
    ''' </summary>
    Private Sub RBDish_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBDish.CheckedChanged
        If RBDish.Checked Then
            GEdit.Text = "Recipe:"
            PBSelect.BackgroundImage = My.Resources.select_recipe
            RefreshDishes()
            EnFood.Visible = False
            PBSearch.Visible = False
            LBFoods.Visible = False
            LBDishes.Visible = True
            CMSearch.Visible = False
            LSearch.Visible = False
            LDescription.Text = "Select the recipe and drag it to the selected meal."
            LDatabase.Visible = False
            CmDatabase.Visible = False
            LCategory.Visible = False
            CmCategory.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Switches the left panel back to foods. The earlier food results in LBFoods are shown again
    ''' without a new search.
    ''' </summary>
    Private Sub RBFood_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBFood.CheckedChanged
        If RBFood.Checked Then
            GEdit.Text = "Food:"
            PBSelect.BackgroundImage = My.Resources.select_food
            EnFood.Visible = True
            PBSearch.Visible = True
            LBFoods.Visible = True
            LBDishes.Visible = False
            LSearch.Visible = True
            CMSearch.Visible = True
            LSearch.Text = "Food Name:"
            LDescription.Text = "Select the food and drag it to the selected meal."
            LDatabase.Visible = True
            CmDatabase.Visible = True
            LCategory.Visible = True
            CmCategory.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Reloads every recipe from the Meal table, sorted by description, and lists the descriptions
    ''' in that order. GRPlan_DragDrop relies on this order matching DsDishes when it finds the
    ''' dragged recipe.
    ''' </summary>
    Private Sub RefreshDishes()
        Dim SQL As String
        SQL = "Select MealId, MealCode, Description, WeightUnits, Recipie, Tip, Amount, "
        SQL = SQL & " Serving, ServingUnits from Meal order by Description "
        DsDishes.Open(SQL, DB)
        LBDishes.Items.Clear()
        Do While Not DsDishes.EOF
            LBDishes.Items.Add((DsDishes.Fields("Description").Value))
            DsDishes.MoveNext()
        Loop
    End Sub
    ''' <summary>
    ''' A double click runs the same action as the select button, passing no event arguments.
    ''' </summary>
    Private Sub LBDishes_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LBDishes.DoubleClick
        PBSelect_Click(PBSelect, Nothing)
    End Sub
End Class
