' Loads a meal plan (template, client meal plan or diet history) into the edit form, builds one
' tab per plan day and shows nutrient values for the whole plan, the selected day, the selected
' meal or the active food row. Load picks the CPlan constructor from PlanId, ClientId and
' PlanCode, fills GRPlan through Plan.GetGR, rebuilds the day tabs and calls RefreshInfo. Tab
' changes, adding, removing, copying and randomizing days, and grid row activation each keep the
' plan, tabs, grid and selected meal in step, then refresh the nutrient panel. The shared Changed
' flag is set by day edits and cleared at the end of load, and closing the form prompts to save
' only when it is set.
Imports Infragistics.Win.UltraWinGrid

Partial Friend Class FmAddPlan
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Fills the database checklist with seven sources in a fixed order, then binds the category
    ''' combo. Each check state is read by position right after its Add, so inserting or reordering
    ''' an item means shifting every later index. GetReg's second argument is the value used when
    ''' nothing is stored, so USDA, ElteTo and User start checked by default and the others start
    ''' unchecked.
    ''' </summary>
    Private Sub PopulateCombos()
        CmDatabase.Items.Add("USDA", "USDA")
        CmDatabase.Items(0).CheckState = IIf(GetReg("USDA", "True") = "True", CheckState.Checked, CheckState.Unchecked)
        CmDatabase.Items.Add("Canada", "Canada")
        CmDatabase.Items(1).CheckState = IIf(GetReg("Canada", "False") = "True", CheckState.Checked, CheckState.Unchecked)
        CmDatabase.Items.Add("Australia", "Australia")
        CmDatabase.Items(2).CheckState = IIf(GetReg("Australia", "False") = "True", CheckState.Checked, CheckState.Unchecked)
        CmDatabase.Items.Add("ElteTo", "ElteTo")
        CmDatabase.Items(3).CheckState = IIf(GetReg("ElteTo", "True") = "True", CheckState.Checked, CheckState.Unchecked)
        CmDatabase.Items.Add("User", "User")
        ' The registry key here is "UserDatabase", not the item key "User", so both names must be
        ' kept if either is renamed.
        CmDatabase.Items(4).CheckState = IIf(GetReg("UserDatabase", "True") = "True", CheckState.Checked, CheckState.Unchecked)

        CmDatabase.Items.Add("Favorites", "Favorites")
        ' Favorites is not read from the registry and always starts checked.
        CmDatabase.Items(5).CheckState = CheckState.Checked
        CmDatabase.Items.Add("United Kingdom", "United Kingdom")
        CmDatabase.Items(6).CheckState = IIf(GetReg("UnitedKingdom", "False") = "True", CheckState.Checked, CheckState.Unchecked)

        Dim sSQL As String
        'get food categories
        sSQL = "Select GroupId, Description from FoodGroups Union All " _
        & "Select 0, '<All>' from FoodGroups where "
        ' "order by 2" sorts the combined rows by the Description column, so '<All>' sorts in with
        ' the real group names.
        sSQL = sSQL & "GroupId = 100 order by 2 "

        DsCategories.Open(sSQL, DB)
        CmCategory.DataSource = DsCategories.DataTable
        CmCategory.DisplayMember = "Description"
    End Sub
    ''' <summary>
    ''' ClientId 0 means a template with no client, so the start date is hidden and given a fixed
    ''' value instead of a real date.
    ''' </summary>
    Private Sub FmAddPlan_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim index As Short
        If ClientId = 0 Then
            'hide date selector
            LDate.Visible = False
            EnDate.Visible = False
            EnDate.Text = "1/1/1900"
            'get combos for database
        End If
        PopulateCombos()
        ' Selects the first search option before any plan data is loaded.
        CMSearch.SelectedIndex = 0
        'setup
        If ClientId = 0 Then
            Text = "Edit Meal Plan"
            PBTemplate.Visible = False
        Else
            Text = "Edit Client Meal Plan"
            PBTemplate.Visible = True
        End If
        'get plan
        If PlanId > 0 Then
            ' An existing plan is loaded by its id, code and client.
            Plan = New CPlan(PlanId, PlanCode, ClientId, False)
            ' A non-blank explanation hides the warning label and swaps the explanation button
            ' image.
            If Len(Trim(Plan.Explanation)) > 0 Then
                LWarning.Visible = False
                PBExplanation.BackgroundImage = My.Resources.edit_description
            End If
            EnPlan.Text = Plan.Description
            EnDate.Value = Plan.StartDate
        Else
            ' New plans get a code from context: "U" for a template (ClientId 0), "H" for a diet
            ' history, and "C" for a client meal plan; both client cases default the date to
            ' today.
            If ClientId = 0 Then
                'adding template
                Text = "Add Meal Plan"
                Plan = New CPlan(ClientId, "U", False)
            Else
                If PlanCode = "H" Then
                    'adding diet history
                    Text = "Add Client Diet History"
                    EnPlan.Text = "Diet History"
                    EnDate.Value = Now
                    Plan = New CPlan(ClientId, "H", False)
                Else
                    'adding client meal plan
                    Text = "Add Client Meal Plan"
                    EnPlan.Text = "Client Meal Plan"
                    EnDate.Value = Now
                    Plan = New CPlan(ClientId, "C", False)
                End If
            End If
        End If
        ' The grid is filled with day argument 0 here, whereas the tab handlers pass 1-based day
        ' numbers.
        Plan.GetGR(GRPlan, 0)
        'add tabs for days
        TBDays.Tabs.Clear()
        ' Tab keys are the day numbers as strings and captions read "Day n", e.g. a three-day plan
        ' gets keys "1".."3".
        For index = 1 To Plan.Days
            TBDays.Tabs.Add(index.ToString, "Day " & index.ToString)
        Next
        RefreshInfo()
        If PlanId > 0 Then
            ' The id label joins client, plan and code, e.g. client 12, plan 345, code C gives
            ' "12-345C".
            LId.Text = ClientId & "-" & PlanId & PlanCode
        End If
        ' Cleared last so the form opens as unmodified whatever the setup steps above set.
        Changed = False
    End Sub
    ''' <summary>
    ''' Cancel keeps the form open; Yes saves only when ValidScreen passes and otherwise keeps the
    ''' form open; No closes without saving.
    ''' </summary>
    Private Sub FmAddPlan_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Changed Then
            'prompt to save
            Dim result As MsgBoxResult = MsgBox("Plan information has been changed. Do you wish to save the changes?", MsgBoxStyle.YesNoCancel, Security.Title)
            If result = MsgBoxResult.Cancel Then
                eventArgs.Cancel = True
            ElseIf result = MsgBoxResult.Yes Then
                If ValidScreen() Then
                    Plan.Save()
                Else
                    eventArgs.Cancel = True
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Shows one set of nutrient values, chosen in priority order: whole plan, selected day,
    ''' selected meal, then the active food row, else dashes. CNuts supplies formatted text and
    ''' colours; for a client it is populated with DOB and gender, and target calories and macros
    ''' are passed only in plan or day mode, with zeros passed otherwise. Templates use CNuts(-1).
    ''' </summary>
    Private Sub RefreshInfo()
        Dim Nuts As CNuts
        Dim Client As CClient
        Dim Selected As String
        Dim Color As Drawing.Color
        Dim Food As CFood
        If Plan Is Nothing Then
            'clear display
            LCal.Text = ""
            LFat.Text = ""
            LProtein.Text = ""
            LCarb.Text = ""
            LSatFat.Text = ""
            LChol.Text = ""
            LFiber.Text = ""
            LSodium.Text = ""
        Else
            If ClientId <> 0 Then
                Nuts = New CNuts(ClientId)
                ' Reuses the client already loaded in the main form when there is one, else loads
                ' it by ClientId.
                If FMain.Client Is Nothing Then
                    Client = New CClient(ClientId)
                Else
                    Client = FMain.Client
                End If
                If RBPlan.Checked Or RBDay.Checked Then
                    Nuts.Populate(Client.DOB, Client.Gender, Client.Calories, Client.Fat, Client.Carbs, Client.Protein)
                Else
                    Nuts.Populate(Client.DOB, Client.Gender, 0, 0, 0, 0)
                End If
            Else
                Nuts = New CNuts(-1)
            End If
            ' GetString returns the label text and passes a colour back through Color; the one
            ' variable is reused, so each ForeColor assignment must stay directly after its own
            ' GetString call.
            If RBPlan.Checked Then
                'show totals for plan
                LCal.Text = Nuts.GetString(MainNuts.Calories, Color, Plan.Calories, False, False)
                LCal.ForeColor = Color
                LFat.Text = Nuts.GetString(MainNuts.Fat, Color, Plan.Fat, False, False)
                LFat.ForeColor = Color
                LProtein.Text = Nuts.GetString(MainNuts.Protein, Color, Plan.Protein, False, False)
                LProtein.ForeColor = Color
                LCarb.Text = Nuts.GetString(MainNuts.Carbs, Color, Plan.Carbs, False, False)
                LCarb.ForeColor = Color
                LSatFat.Text = Nuts.GetString(MainNuts.SatFat, Color, Plan.SatFat, False, False)
                LSatFat.ForeColor = Color
                LChol.Text = Nuts.GetString(MainNuts.Cholesterol, Color, Plan.Cholesterol, False, False)
                LChol.ForeColor = Color
                LFiber.Text = Nuts.GetString(MainNuts.Fiber, Color, Plan.Fiber, False, False)
                LFiber.ForeColor = Color
                LSodium.Text = Nuts.GetString(MainNuts.Sodium, Color, Plan.Sodium, False, False)
                LSodium.ForeColor = Color
            ElseIf RBDay.Checked Then
                ' Tabs are 0-based and plan days 1-based, so tab index 0 reads GetDay(1).
                LCal.Text = Nuts.GetString(MainNuts.Calories, Color, Plan.GetDay(TBDays.SelectedTab.Index + 1).Calories, False, False)
                LCal.ForeColor = Color
                LFat.Text = Nuts.GetString(MainNuts.Fat, Color, Plan.GetDay(TBDays.SelectedTab.Index + 1).Fat, False, False)
                LFat.ForeColor = Color
                LProtein.Text = Nuts.GetString(MainNuts.Protein, Color, Plan.GetDay(TBDays.SelectedTab.Index + 1).Protein, False, False)
                LProtein.ForeColor = Color
                LCarb.Text = Nuts.GetString(MainNuts.Carbs, Color, Plan.GetDay(TBDays.SelectedTab.Index + 1).Carbs, False, False)
                LCarb.ForeColor = Color
                LSatFat.Text = Nuts.GetString(MainNuts.SatFat, Color, Plan.GetDay(TBDays.SelectedTab.Index + 1).SatFat, False, False)
                LSatFat.ForeColor = Color
                LChol.Text = Nuts.GetString(MainNuts.Cholesterol, Color, Plan.GetDay(TBDays.SelectedTab.Index + 1).Cholesterol, False, False)
                LChol.ForeColor = Color
                LFiber.Text = Nuts.GetString(MainNuts.Fiber, Color, Plan.GetDay(TBDays.SelectedTab.Index + 1).Fiber, False, False)
                LFiber.ForeColor = Color
                LSodium.Text = Nuts.GetString(MainNuts.Sodium, Color, Plan.GetDay(TBDays.SelectedTab.Index + 1).Sodium, False, False)
                LSodium.ForeColor = Color
            ElseIf RBMeal.Checked Then
                ' The day's selected meal supplies a meal time code, which is then used to fetch
                ' that meal for each nutrient.
                Selected = Plan.GetDay(TBDays.SelectedTab.Index + 1).GetSelectedMeal.MealTimeCode
                LCal.Text = Nuts.GetString(MainNuts.Calories, Color, Plan.GetDay(TBDays.SelectedTab.Index + 1).GetMeal(Selected).Calories, False, False)
                LCal.ForeColor = Color
                LFat.Text = Nuts.GetString(MainNuts.Fat, Color, Plan.GetDay(TBDays.SelectedTab.Index + 1).GetMeal(Selected).Fat, False, False)
                LFat.ForeColor = Color
                LProtein.Text = Nuts.GetString(MainNuts.Protein, Color, Plan.GetDay(TBDays.SelectedTab.Index + 1).GetMeal(Selected).Protein, False, False)
                LProtein.ForeColor = Color
                LCarb.Text = Nuts.GetString(MainNuts.Carbs, Color, Plan.GetDay(TBDays.SelectedTab.Index + 1).GetMeal(Selected).Carbs, False, False)
                LCarb.ForeColor = Color
                LSatFat.Text = Nuts.GetString(MainNuts.SatFat, Color, Plan.GetDay(TBDays.SelectedTab.Index + 1).GetMeal(Selected).SatFat, False, False)
                LSatFat.ForeColor = Color
                LChol.Text = Nuts.GetString(MainNuts.Cholesterol, Color, Plan.GetDay(TBDays.SelectedTab.Index + 1).GetMeal(Selected).Cholesterol, False, False)
                LChol.ForeColor = Color
                LFiber.Text = Nuts.GetString(MainNuts.Fiber, Color, Plan.GetDay(TBDays.SelectedTab.Index + 1).GetMeal(Selected).Fiber, False, False)
                LFiber.ForeColor = Color
                LSodium.Text = Nuts.GetString(MainNuts.Sodium, Color, Plan.GetDay(TBDays.SelectedTab.Index + 1).GetMeal(Selected).Sodium, False, False)
                LSodium.ForeColor = Color
            ElseIf Not (GRPlan.ActiveRow Is Nothing) AndAlso GRPlan.ActiveRow.ListObject.ToString = "Fitness3.CFood" Then
                Food = GRPlan.ActiveRow.ListObject
                LCal.Text = Nuts.GetString(MainNuts.Calories, Color, Food.Calories, False, False)
                LCal.ForeColor = Color
                LFat.Text = Nuts.GetString(MainNuts.Fat, Color, Food.Fat, False, False)
                LFat.ForeColor = Color
                LProtein.Text = Nuts.GetString(MainNuts.Protein, Color, Food.Protein, False, False)
                LProtein.ForeColor = Color
                LCarb.Text = Nuts.GetString(MainNuts.Carbs, Color, Food.Carbs, False, False)
                LCarb.ForeColor = Color
                LSatFat.Text = Nuts.GetString(MainNuts.SatFat, Color, Food.SatFat, False, False)
                LSatFat.ForeColor = Color
                LChol.Text = Nuts.GetString(MainNuts.Cholesterol, Color, Food.Cholesterol, False, False)
                LChol.ForeColor = Color
                LFiber.Text = Nuts.GetString(MainNuts.Fiber, Color, Food.Fiber, False, False)
                LFiber.ForeColor = Color
                LSodium.Text = Nuts.GetString(MainNuts.Sodium, Color, Food.Sodium, False, False)
                LSodium.ForeColor = Color
            Else
                'clear display
                RBPlanFood.Text = "Food"
                LCal.Text = "-"
                LCal.ForeColor = Drawing.Color.Black
                LFat.Text = "-"
                LFat.ForeColor = Drawing.Color.Black
                LProtein.Text = "-"
                LProtein.ForeColor = Drawing.Color.Black
                LCarb.Text = "-"
                LCarb.ForeColor = Drawing.Color.Black
                LSatFat.Text = "-"
                LSatFat.ForeColor = Drawing.Color.Black
                LChol.Text = "-"
                LChol.ForeColor = Drawing.Color.Black
                LFiber.Text = "-"
                LFiber.ForeColor = Drawing.Color.Black
                LSodium.Text = "-"
                LSodium.ForeColor = Drawing.Color.Black
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each radio handler refreshes only when its button becomes checked; the button being
    ''' unchecked also raises CheckedChanged, and the guard stops a second refresh.
    ''' </summary>
    Private Sub RBDay_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBDay.CheckedChanged
        If RBDay.Checked Then
            RefreshInfo()
        End If
    End Sub
    Private Sub RBPlanFood_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBPlanFood.CheckedChanged
        If RBPlanFood.Checked Then
            RefreshInfo()
        End If
    End Sub
    Private Sub RBMeal_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBMeal.CheckedChanged
        If RBMeal.Checked Then
            RefreshInfo()
        End If
    End Sub
    Private Sub RBPlan_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBPlan.CheckedChanged
        If RBPlan.Checked Then
            RefreshInfo()
        End If
    End Sub
    ''' <summary>
    ''' Hands the details dialog exactly one of Plan, Day, Meal or Food according to the checked
    ''' mode; in food mode an active CFood row is required, otherwise a message is shown and no
    ''' dialog opens.
    ''' </summary>
    Private Sub PBViewDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBViewDetails.Click
        Dim FmNutDetail As FmNutDetail = New FmNutDetail
        FmNutDetail.ClientId = ClientId
        If RBPlan.Checked Then
            FmNutDetail.Plan = Plan
        ElseIf RBDay.Checked Then
            FmNutDetail.Day = Plan.GetDay(TBDays.SelectedTab.Index + 1)
        ElseIf RBMeal.Checked Then
            FmNutDetail.Meal = Plan.GetDay(TBDays.SelectedTab.Index + 1).GetSelectedMeal
        Else
            If GRPlan.ActiveRow Is Nothing OrElse GRPlan.ActiveRow.ListObject.ToString <> "Fitness3.CFood" Then
                MsgBox("A food or recipe must be selected.", MsgBoxStyle.OkOnly, Security.Title)
                Return
            End If
            FmNutDetail.Food = GRPlan.ActiveRow.ListObject
        End If
        FmNutDetail.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' Carries the selected meal time across days: if Lunch was selected on the previous day, Lunch
    ''' is selected on the newly shown day after its grid loads. With no new tab, day 1 is loaded
    ''' and the first tab selected.
    ''' </summary>
    Private Sub TBDays_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TBDays.SelectedTabChanged
        'get selected meal for previously selected day
        Dim SelectedMeal As String = ""
        If Plan Is Nothing Then Exit Sub
        ' Both the previous tab and its selected meal must exist before the code is read;
        ' otherwise SelectedMeal stays empty and no meal is set on the new day.
        If Not (e.PreviousSelectedTab Is Nothing) AndAlso Not (Plan.GetDay(e.PreviousSelectedTab.Index + 1).GetSelectedMeal Is Nothing) Then SelectedMeal = Plan.GetDay(e.PreviousSelectedTab.Index + 1).GetSelectedMeal.MealTimeCode

        'load grid with new selected day
        If e.Tab Is Nothing Then
            Plan.GetGR(GRPlan, 1)
            TBDays.SelectedTab = TBDays.Tabs(0)
        Else
            Plan.GetGR(GRPlan, e.Tab.Index + 1)
            If SelectedMeal <> "" Then Plan.GetDay(e.Tab.Index + 1).SetSelectedMeal(SelectedMeal)
        End If
        RefreshInfo()
    End Sub

    ''' <summary>
    ''' The new day is added to the plan before its tab, and selecting the new tab raises
    ''' SelectedTabChanged, which loads that day into the grid.
    ''' </summary>
    Private Sub PBAddDay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddDay.Click
        'add new day
        Plan.AddDay(True)
        TBDays.Tabs.Add(TBDays.Tabs.Count + 1, "Day " & Trim(CStr(TBDays.Tabs.Count + 1)))
        TBDays.SelectedTab = TBDays.Tabs(TBDays.Tabs.Count - 1)
        RefreshInfo()
        Changed = True
    End Sub

    ''' <summary>
    ''' Removes the selected day after confirmation, refusing when only one day remains. The
    ''' remaining tabs are then renumbered so captions and keys stay consecutive: removing Day 2 of
    ''' 3 leaves "Day 1" and "Day 2" with keys 1 and 2.
    ''' </summary>
    Private Sub PBRemoveDay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBRemoveDay.Click
        'remove a day from the plan
        Dim index As Short
        If MsgBox("Are you sure you want to remove this day?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then Exit Sub
        If Plan.Days = 1 Then
            MsgBox("The last day may not be removed.", , Security.Title)
        Else
            ' RemoveDay receives the 0-based tab index, unlike GetDay's 1-based number; the plan
            ' is changed before the tab so both use the same index before the selection moves.
            Plan.RemoveDay(TBDays.SelectedTab.Index)
            TBDays.Tabs.RemoveAt(TBDays.SelectedTab.Index)
            For index = 0 To TBDays.Tabs.Count - 1
                TBDays.Tabs(index).Text = "Day " & index + 1
                TBDays.Tabs(index).Key = index + 1
            Next
            RefreshInfo()
            Changed = True
        End If
    End Sub

    Private Sub PBCopyDay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBCopyDay.Click
        If MsgBox("Are you sure you want to copy the selected day? The day will be copied and added as a new day to the end of the meal plan.", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then Exit Sub
        ' CopyDay also takes the 0-based tab index; the copy is appended as a new last day,
        ' matching the tab added next.
        Plan.CopyDay(TBDays.SelectedTab.Index)
        TBDays.Tabs.Add(TBDays.Tabs.Count + 1, "Day " & Trim(CStr(TBDays.Tabs.Count + 1)))
        TBDays.SelectedTab = TBDays.Tabs(TBDays.Tabs.Count - 1)
        RefreshInfo()
        Changed = True
    End Sub

    ''' <summary>
    ''' After randomizing, the grid and all tabs are rebuilt in the same way as on load, since the
    ''' day contents may all change.
    ''' </summary>
    Private Sub PBRandomize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBRandomize.Click
        Dim index As Short
        Plan.Randomize()
        Plan.GetGR(GRPlan, 0)
        'add tabs for days
        TBDays.Tabs.Clear()
        For index = 1 To Plan.Days
            TBDays.Tabs.Add(index.ToString, "Day " & index.ToString)
        Next
        RefreshInfo()
        Changed = True
    End Sub

    ''' <summary>
    ''' When a food row under an unselected meal is activated, that meal is marked selected and the
    ''' first other selected meal of the current day is cleared. The meal caption is then set from
    ''' the meal code (B breakfast, L lunch, D dinner; S, T and U snack), the panel is refreshed and
    ''' the handler returns. If no other meal was selected, the loop ends without a caption change
    ''' and the food or recipe caption is updated instead.
    ''' </summary>
    Private Sub GRPlan_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GRPlan.AfterRowActivate
        Dim Food As CFood
        Dim Day As CDay
        Dim index As Short
        Dim Meal As CMeal
        Dim FoundMeal As CMeal
        If GRPlan.ActiveRow.ListObject.ToString = "Fitness3.CFood" Then
            If GRPlan.ActiveRow.ParentRow.ListObject.ToString = "Fitness3.CMeal" AndAlso Not GRPlan.ActiveRow.ParentRow.Cells("MealSelected").Value Then
                'get meal for selected food item and select it
                GRPlan.ActiveRow.ParentRow.Cells("MealSelected").Value = True
                ' Update pushes the cell value into the bound CMeal, so FoundMeal below already
                ' reads as selected.
                GRPlan.ActiveRow.ParentRow.Update()
                FoundMeal = GRPlan.ActiveRow.ParentRow.ListObject
                'and unselect others
                Day = Plan.GetDay(TBDays.SelectedTab.Index + 1)
                For index = 0 To Day.GetIList.Count - 1
                    Meal = Day.GetIList(index)
                    If Meal.MealSelected And Meal.MealTimeCode <> FoundMeal.MealTimeCode Then
                        Meal.MealSelected = False
                        ' Raises ItemChanged for that list position so the bound grid redraws the
                        ' meal as unselected.
                        Day.OnListChanged(New System.ComponentModel.ListChangedEventArgs(System.ComponentModel.ListChangedType.ItemChanged, index))
                        Select Case FoundMeal.MealTimeCode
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
                        'and update screen
                        RefreshInfo()
                        Exit Sub
                    End If
                Next
            End If
            'change label for food/recipe on right and refresh info
            Food = GRPlan.ActiveRow.ListObject
            ' The caption follows the row's IsRecipe flag; values are refreshed only when food
            ' mode is checked.
            If Food.IsRecipe Then
                RBPlanFood.Text = "Recipe"
            Else
                RBPlanFood.Text = "Food"
            End If
            If RBPlanFood.Checked Then RefreshInfo()
        End If

    End Sub

    ''' <summary>
    ''' On entering the units cell, recipes and foods shown in grams get no dropdown, while other
    ''' foods get their own unit list from GetValueList; the members are called late-bound on the
    ''' row's ListObject.
    ''' </summary>
    Private Sub GRPlan_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles GRPlan.BeforeCellActivate
        If e.Cell.Column.Key = "GRUnits" Then
            If e.Cell.Row.ListObject.isRecipe Or e.Cell.Row.ListObject.ShowGrams Then
                e.Cell.ValueList = Nothing
            Else
                e.Cell.ValueList = e.Cell.Row.ListObject.GetValueList
            End If
        End If
    End Sub

End Class
