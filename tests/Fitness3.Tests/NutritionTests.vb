' Weights and their units, diet history and meal plans, foods and nutrient defaults, the
' custom activity level and goals, each through the forms from the main window.
Public Class NutritionTests
    Inherits ClientTest

    ' Two user foods (per 100 g: 208 kcal, 204 fat, 205 carbs, 203 protein) and a recipe of one bowl
    ' holding 2 cups of the second.
    Private Shared Sub Foods()
        ' Both are user foods (FoodCode 'U') whose default unit is WeightId 1, the only unit each
        ' gets below.
        DBExecute("Insert into Food (FoodId, FoodCode, GroupId, Description, Common, Original, DefaultWeightId, DefaultWeightAmt, Favorite) Values (1, 'U', 100, 'Apple', '', 'Apple', 1, 1, False), (2, 'U', 100, 'Milk', '', 'Milk', 1, 1, False)")
        ' Grams per unit drive every figure checked later: a medium apple is 200 g and a cup of
        ' milk 250 g.
        DBExecute("Insert into FoodWeight (FoodId, FoodCode, WeightId, Amount, Description, Grams) Values (1, 'U', 1, 1, 'medium', 200), (2, 'U', 1, 1, 'cup', 250)")
        ' Values are per 100 g, so a medium apple is 50 × 2 = 100 kcal and a cup of milk 60 × 2.5
        ' = 150 kcal; neither food gets a fiber value.
        DBExecute("Insert into FoodNutDef (FoodId, FoodCode, NutId, [Value]) Values (1, 'U', 208, 50), (1, 'U', 205, 14), (2, 'U', 208, 60), (2, 'U', 204, 3), (2, 'U', 203, 3.2)")
        ' Meal 1 'U' is the recipe Porridge, served by the bowl.
        DBExecute("Insert into Meal (MealId, MealCode, Description, WeightUnits, Recipie, Tip, Amount, Serving, ServingUnits) Values (1, 'U', 'Porridge', 'bowl', '', '', 1, 1, 'bowl')")
        ' This row ties MealId 1 to FoodId 2 at an amount of 2 cups under PlanId 0 and an empty
        ' PlanCode, so one bowl is 500 g of milk, 300 kcal.
        DBExecute("Insert into PlanFood (PlanId, PlanCode, ClientId, [Day], MealTimeCode, MealId, MealCode, FoodId, FoodCode, WeightId, Amount, MealAmt) Values (0, '', 0, 0, 'Z', 1, 'U', 2, 'U', 1, 2, 0)")
    End Sub

    ''' <summary>
    ''' Collects one cell's display text from each row in the grid's row order, so the assertions
    ''' check both the contents and their order.
    ''' </summary>
    Private Shared Function Texts(ByVal Rows As Infragistics.Win.UltraWinGrid.RowsCollection, ByVal Key As String) As String()
        Return Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(R) R.Cells(Key).Text).ToArray()
    End Function

    ' A weight in lbs and a later one in kg (the forms store the unit list's index) show with their
    ' units, and the latest, in kg, is what the recommendation is worked from.
    <Fact>
    Public Sub WeightsInLbsAndKgShowWithTheirUnits()
        ' The Add Weight button and the activity and goal options are on tab 4; DoEvents lets it
        ' load before they are set.
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(4)
        Application.DoEvents()
        FMain.RBActivityModerate.Checked = True
        FMain.RBLoseAmount.Checked = True
        ' Each entry is weight, unit index and day offset: 180 lbs dated two weeks ago, then 80 kg
        ' dated today, which makes the kg weight the latest.
        For Each W As String() In {New String() {"180", "0", "-14"}, New String() {"80", "1", "0"}}
            ' A handler is queued on every pass because each PBAddWeight click opens a new dialog;
            ' W is this pass's entry.
            D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                     Dim A As FmAddWeight = X
                                     A.EnWeight.Text = W(0)
                                     A.EnTarget.Text = W(0)
                                     A.CmWeight.SelectedIndex = CInt(W(1))
                                     A.CmDate.Value = Date.Today.AddDays(CInt(W(2)))
                                     A.PBOk.PerformClick()
                                 End Sub))
            FMain.PBAddWeight.PerformClick()
            If D.Failed IsNot Nothing Then Throw D.Failed
        Next
        Assert.Equal({"lbs", "kg"}, Texts(FMain.GRWeight.Rows, "Description"))
        ' 80 kg is about 176.37 lbs, which is shown to one decimal as 176.4.
        Assert.Contains("current weight of 176.4 lbs", FMain.LRecom5.Text)
        Assert.Empty(D.Said)
    End Sub

    ' A weekly rate below zero is a gain, and the recommendation keeps it as one.
    <Fact>
    Public Sub WeeklyGainKeepsItsSign()
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(4)
        Application.DoEvents()
        FMain.RBActivityModerate.Checked = True
        FMain.RBLoseAmount.Checked = True
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                 Dim A As FmAddWeight = X
                                 A.EnWeight.Text = "150"
                                 ' A target of 160 above a weight of 150 makes the goal a gain.
                                 A.EnTarget.Text = "160"
                                 A.CmWeight.SelectedIndex = 0
                                 A.PBOk.PerformClick()
                             End Sub))
        FMain.PBAddWeight.PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        ' A rate of -1 must stay negative in the editor and turn the label to gain.
        FMain.EnTargetWeight.Value = -1
        Assert.Equal(-1D, FMain.EnTargetWeight.Value)
        Assert.Equal("On this plan the Client will gain:", FMain.LClientLose.Text)
    End Sub

    ' A diet history with two foods and a recipe on its first day and a food on an added day is
    ' saved and reopened with its days, meals and totals (the client's targets from the default
    ' group); a template made in Add/Edit Meal Plans is selected for the client on the Meal Plan tab.
    <Fact>
    Public Sub DietHistoryAndMealPlansKeepTheirFoods()
        Foods()
        ' These are filled inside the dialog handlers because the forms are closed once ShowDialog
        ' returns.
        Dim Breakfast As String() = Nothing, Shown As String() = Nothing, Tabs As Integer, Cal As String = Nothing, Fiber As String = Nothing, FiberColor As Color
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                 Dim P As FmAddPlan = X
                                 P.PBSearch.PerformClick()
                                 For I As Integer = 0 To 1
                                     P.LBFoods.SelectedIndex = I
                                     P.PBSelect.PerformClick()
                                 Next
                                 ' RBDish switches the selection to recipes, so PBSelect adds
                                 ' Porridge; after PBAddDay the foods are chosen again and Apple
                                 ' goes on day 2.
                                 P.RBDish.Checked = True
                                 P.LBDishes.SelectedIndex = 0
                                 P.PBSelect.PerformClick()
                                 P.PBAddDay.PerformClick()
                                 P.RBFood.Checked = True
                                 P.LBFoods.SelectedIndex = 0
                                 P.PBSelect.PerformClick()
                                 P.PBOk.PerformClick()
                             End Sub))
        ' The diet history buttons are on tab 5.
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(5)
        Application.DoEvents()
        FMain.PBHisAddPlan.PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        ' Four rows: three on day 1, with the recipe counted as one, and Apple on day 2.
        Assert.Equal(4, DBTable("Select * from PlanFood where PlanCode = 'H' and ClientId = ?", FMain.Client.ClientId).Rows.Count)

        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                 Dim P As FmAddPlan = X
                                 Tabs = P.TBDays.Tabs.Count
                                 Breakfast = Texts(P.GRPlan.Rows(0).ChildBands(0).Rows, "GRDescription")
                                 ' DoEvents lets the grid finish loading before its cells are
                                 ' read.
                                 Application.DoEvents()
                                 Shown = CType(P.GRPlan, DataGridView).Rows.Cast(Of DataGridViewRow).SelectMany(Function(R) R.Cells.Cast(Of DataGridViewCell)).Select(Function(C) CStr(C.Value & "")).ToArray()
                                 ' Cal and Fiber are read only after RBPlan is checked, so the
                                 ' labels hold the figures for the whole plan.
                                 P.RBPlan.Checked = True
                                 Cal = P.LCal.Text
                                 Fiber = P.LFiber.Text
                                 FiberColor = P.LFiber.ForeColor
                                 P.PBCancel.PerformClick()
                             End Sub))
        ' ActiveRow picks the history that PBHisEditPlan opens; row 0 is the only one.
        FMain.GRHistoryList.ActiveRow = FMain.GRHistoryList.Rows(0)
        FMain.PBHisEditPlan.PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        Assert.Equal(2, Tabs)
        Assert.Equal({"Apple", "Milk", "Porridge"}, Breakfast)
        Assert.Contains("Porridge", Shown)
        ' Day 1: 100 + 150 + 300 kcal, day 2: 100 kcal; the plan shows their average.
        Assert.Equal("325 kcal", Cal)
        ' Intake is 0 because neither food has fiber, against the 38 g target shown in
        ' parentheses, and the test expects red for it.
        Assert.Equal("0 (38) g", Fiber)
        Assert.Equal(Color.Red, FiberColor)

        ' The outer handler drives FmPlanList, and the inner one, queued before PBAddPlan, drives
        ' the FmAddPlan that click opens, so they are queued in the order the forms appear.
        D.Drive.Enqueue(D.Safe(Sub(L As Form)
                                 D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                                          Dim P As FmAddPlan = X
                                                          P.EnPlan.Text = "Milk Day"
                                                          P.PBSearch.PerformClick()
                                                          P.LBFoods.SelectedIndex = 1
                                                          P.PBSelect.PerformClick()
                                                          P.PBOk.PerformClick()
                                                      End Sub))
                                 CType(L, FmPlanList).PBAddPlan.PerformClick()
                                 L.Close()
                             End Sub))
        FMain.ABMealPlans.PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(6)
        Application.DoEvents()
        FMain.LBPlans.SelectedItem = "Milk Day"
        ' The dialog PBSelectPlan opens is confirmed with its AcceptButton.
        D.Drive.Enqueue(Sub(I As Form) I.AcceptButton.PerformClick())
        FMain.PBSelectPlan.PerformClick()
        Assert.Equal({"Milk"}, Texts(FMain.GRPlan.Rows(0).ChildBands(0).Rows, "GRDescription"))
        ' One cup of milk, 250 g at 60 kcal per 100 g, gives 150 kcal.
        Assert.Equal("150 kcal", FMain.LPlanCal.Text)
        ' The template's single food is copied once into a client plan, PlanCode 'C'.
        Assert.Equal(1, DBTable("Select * from PlanFood where PlanCode = 'C' and ClientId = ?", FMain.Client.ClientId).Rows.Count)
        Assert.Empty(D.Said)
    End Sub

    ' A deleted template plan takes its notes with it.
    <Fact>
    Public Sub DeletedPlanLeavesNoNotes()
        ' A template with one note and no foods is enough for the delete.
        DBExecute("Insert into Plan (PlanId, PlanCode, ClientId, Description, ModuleCode) Values (1, 'U', 0, 'Milk Day', 0)")
        DBExecute("Insert into PlanNotes (PlanId, PlanCode, ClientId, [Day], MealTimeCode, Description) Values (1, 'U', 0, 1, 'B', 'Drink it cold')")
        D.Drive.Enqueue(D.Safe(Sub(L As Form)
                                 Dim P As FmPlanList = L
                                 P.LBPlans.SelectedItem = "Milk Day"
                                 P.PBDelete.PerformClick()
                                 P.Close()
                             End Sub))
        FMain.ABMealPlans.PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        ' Both checks use PlanId 1 and PlanCode 'U', the keys the plan and its note share.
        Assert.Empty(DBTable("Select * from Plan where PlanId = 1 and PlanCode = 'U'").Rows)
        Assert.Empty(DBTable("Select * from PlanNotes where PlanId = 1 and PlanCode = 'U'").Rows)
    End Sub

    ' A food's nutrients show for its first unit as it opens, and an edit is saved per 100 g.
    <Fact>
    Public Sub FoodNutrientsAreEditedAndSaved()
        Foods()
        Dim Shown As Decimal
        ' FoodId and FoodCode are set before ShowDialog, so the form opens on Apple.
        Dim F As New FmAddFood With {.FoodId = 1, .FoodCode = "U"}
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                 Dim A As FmAddFood = X
                                 ' This is read before the edit: 50 kcal per 100 g at the 200 g
                                 ' medium unit shows 100.
                                 Shown = A.EnCalorie.Value
                                 A.EnCalorie.Value = 120
                                 A.PBOk.PerformClick()
                             End Sub))
        F.ShowDialog(FMain)
        If D.Failed IsNot Nothing Then Throw D.Failed
        Assert.Equal(100D, Shown)
        ' The 120 kcal entered for one 200 g unit is stored per 100 g: 120 × 100 / 200 = 60.
        Assert.Equal(60.0, CDbl(DBTable("Select [Value] from FoodNutDef where FoodId = 1 and FoodCode = 'U' and NutId = 208").Rows(0)(0)))
        Assert.Empty(D.Said)
    End Sub

    ' Nutrition Defaults opens on the shipped population group; a changed target is saved.
    <Fact>
    Public Sub NutritionDefaultsOpenAndSave()
        Dim Group As String = Nothing, Nuts As String() = Nothing
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                 Dim N As FmNutParams = X
                                 ' The group name is read inside the handler, and the trailing
                                 ' space in the expected value is kept.
                                 Group = N.CmGroup.Text
                                 Nuts = Texts(N.GRNut.Rows, "Description")
                                 ' Row 3 is the fourth listed nutrient, Sodium; Update commits the
                                 ' cell edit to its row before OK reads the grid.
                                 N.GRNut.Rows(3).Cells("Plus").Value = 2000
                                 N.GRNut.Rows(3).Update()
                                 N.PBOk.PerformClick()
                             End Sub))
        FMain.ABNutDefaults.PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        Assert.Equal("Male (19 - 50 years old) ", Group)
        Assert.Equal({"Fiber", "Saturated Fat", "Cholesterol", "Sodium"}, Nuts)
        ' OK asks whether to save, and the stored value checked next shows the answer led to a
        ' save.
        Assert.Equal({"Do you wish to save before exiting?"}, D.Said)
        ' ClientId 0 with Id 1 holds the rows of the group the window opened on; the edit to row 3
        ' is read back under NutId 307.
        Assert.Equal(2000.0, CDbl(DBTable("Select Plus from NutParams where ClientId = 0 and Id = 1 and NutId = 307").Rows(0)(0)))
    End Sub

    ' A target given to a listed nutrient that had none in the group is saved.
    <Fact>
    Public Sub NutritionDefaultsSaveANewTarget()
        ' With the group's row for this nutrient removed, the target set on row 0 must be saved as
        ' a new row.
        DBExecute("Delete from NutParams where ClientId = 0 and Id = 1 and NutId = 291")
        ' Yes to saving; No when a failed save leaves the window to be closed again.
        D.Buttons.Enqueue(0) : D.Buttons.Enqueue(1)
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                 Dim N As FmNutParams = X
                                 ' Row 0 is Fiber, the first listed nutrient.
                                 N.GRNut.Rows(0).Cells("Plus").Value = 38
                                 N.GRNut.Rows(0).Update()
                                 N.PBOk.PerformClick()
                                 ' If the window is still open after OK, disposing it ends
                                 ' ShowDialog so the test can continue.
                                 If N.Visible Then N.Dispose()
                             End Sub))
        FMain.ABNutDefaults.PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        ' The target is found under the NutId removed above, so the save created the row.
        Assert.Equal(38.0, CDbl(DBTable("Select Plus from NutParams where ClientId = 0 and Id = 1 and NutId = 291").Rows(0)(0)))
    End Sub

    ' The custom activity level opens, takes two days of hours and becomes the client's level.
    <Fact>
    Public Sub CustomActivityLevelIsSaved()
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(4)
        Application.DoEvents()
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                 Dim A As FmActivity = X
                                 ' Two days, each row then given 8 hours sleeping and 16 sitting,
                                 ' 24 hours in all.
                                 A.EnDays.Value = 2
                                 For Each R As Infragistics.Win.UltraWinGrid.UltraGridRow In A.GRActivity.Rows
                                     R.Cells("Sleeping").Value = 8
                                     R.Cells("Sitting").Value = 16
                                     R.Update()
                                 Next
                                 A.PBOk.PerformClick()
                             End Sub))
        FMain.PBCustomActivity.PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        Assert.Empty(D.Said)
        ' Stored activity rows are counted for this client only.
        Assert.Equal(12, DBTable("Select * from ClientActivity where ClientId = ?", FMain.Client.ClientId).Rows.Count)
        Assert.Equal("C", DBTable("Select ActivityLevelCode from Client where ClientId = ?", FMain.Client.ClientId).Rows(0)(0))
        Assert.StartsWith("Using Custom Activity Level.", FMain.LActivity.Text)
    End Sub

    ' Add/Edit Goals opens with the goals listed and none active.
    <Fact>
    Public Sub GoalsOpenCleanly()
        ' One goal, not deleted, so the tree should show one node.
        DBExecute("Insert into Goals (GoalId, GoalCode, Description, Deleted, [Module]) Values (1, 'U', 'Lose weight', False, 0)")
        Dim Goals As Integer
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                 ' The node count is read inside the handler, before Close.
                                 Goals = CType(X, FmGoals).TRGoals.Nodes.Count
                                 X.Close()
                             End Sub))
        FMain.ABGoals.PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        Assert.Equal(1, Goals)
        Assert.Empty(D.Said)
    End Sub

    ' A goal whose test is named with an apostrophe keeps both tests, in the new order, when they
    ' are reordered.
    <Fact>
    Public Sub GoalTestsNamedWithAnApostropheAreReordered()
        DBExecute("Insert into Goals (GoalId, GoalCode, Description, Deleted, [Module]) Values (1, 'U', 'Lose weight', False, 0)")
        ' The doubled quote stores the name Sit 'n Reach with its apostrophe.
        DBExecute("Insert into Tests (TestId, TestCode, Description, [Module]) Values (1, 'U', 'Step Test', 0), (2, 'U', 'Sit ''n Reach', 0)")
        ' Step Test comes first (TestOrder 0) and Sit 'n Reach second.
        DBExecute("Insert into GoalTests (GoalId, GoalCode, TestId, TestCode, TestOrder) Values (1, 'U', 1, 'U', 0), (1, 'U', 2, 'U', 1)")
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                 Dim G As FmGoals = X
                                 G.TRGoals.ActiveNode = G.TRGoals.Nodes(0)
                                 ' Selecting the second test and moving it up swaps the two, so
                                 ' TestId 2 should come first.
                                 G.LBTests.SelectedIndex = 1
                                 G.PBUpTest.PerformClick()
                                 G.Close()
                             End Sub))
        FMain.ABGoals.PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        Assert.Equal({2, 1}, DBTable("Select TestId from GoalTests where GoalId = 1 order by TestOrder").Rows.Cast(Of DataRow).Select(Function(R) CInt(R(0))).ToArray())
        Assert.Empty(D.Said)
    End Sub

    ' Of two foods of one name from different databases, the one selected in the food list is the
    ' one deleted.
    <Fact>
    Public Sub TheSelectedOfTwoLikeNamedFoodsIsDeleted()
        ' Same FoodId and Description, differing only by FoodCode, so only the code tells the two
        ' foods apart.
        DBExecute("Insert into Food (FoodId, FoodCode, GroupId, Description, Common, Original, DefaultWeightId, DefaultWeightAmt, Favorite) Values (1, 'E', 100, 'Apple', '', 'Apple', 1, 1, False), (1, 'U', 100, 'Apple', '', 'Apple', 1, 1, False)")
        Dim Chosen As String = Nothing
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                 Dim L As FmFoodList = X
                                 L.PBSearch.PerformClick()
                                 L.LBFoods.SelectedIndex = 1
                                 Dim Found As CADORecordset = GetType(FmFoodList).GetField("DsFoods", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(L)
                                 Chosen = CStr(Found.DataTable.Rows(1)("FoodCode"))
                                 L.PBDeleteFood.PerformClick()
                                 L.PBOk.PerformClick()
                             End Sub))
        FMain.ABFoods.PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        Assert.Equal({"If you delete this food you will not be able to restore it. Are you sure you want to delete the food?"}, D.Said)
        Dim Left As DataTable = DBTable("Select FoodCode from Food where Description = 'Apple'")
        Assert.Equal(1, Left.Rows.Count)
        ' The Apple left has the other code, so the selected food is the one deleted.
        Assert.NotEqual(Chosen, CStr(Left.Rows(0)(0)))
    End Sub

    ' A client plan removed from the Meal Plan tab takes its notes with it, so the next plan,
    ' which gets the same PlanId, starts without them.
    <Fact>
    Public Sub RemovedClientPlanLeavesNoNotes()
        Foods()
        ' A template with one cup of milk for day 1 breakfast and a note on the same day and meal.
        DBExecute("Insert into Plan (PlanId, PlanCode, ClientId, Description, ModuleCode) Values (1, 'U', 0, 'Milk Day', 0)")
        DBExecute("Insert into PlanFood (PlanId, PlanCode, ClientId, [Day], MealTimeCode, MealId, MealCode, FoodId, FoodCode, WeightId, Amount, MealAmt) Values (1, 'U', 0, 1, 'B', 0, '', 2, 'U', 1, 1, 0)")
        DBExecute("Insert into PlanNotes (PlanId, PlanCode, ClientId, [Day], MealTimeCode, Description) Values (1, 'U', 0, 1, 'B', 'Drink it cold')")
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(6)
        Application.DoEvents()
        FMain.LBPlans.SelectedItem = "Milk Day"
        D.Drive.Enqueue(Sub(I As Form) I.AcceptButton.PerformClick())
        ' Selecting the template for the client copies it, note included, under PlanCode 'C'.
        FMain.PBSelectPlan.PerformClick()
        Assert.Equal(1, DBTable("Select * from PlanNotes where PlanCode = 'C' and ClientId = ?", FMain.Client.ClientId).Rows.Count)
        FMain.PBRemovePlan.PerformClick()
        Assert.Equal({"Are you sure you want to remove the plan?"}, D.Said)
        Assert.Empty(DBTable("Select * from PlanNotes where PlanCode = 'C' and ClientId = ?", FMain.Client.ClientId).Rows)
    End Sub

    ' A deleted diet history takes its notes with it.
    <Fact>
    Public Sub DeletedDietHistoryLeavesNoNotes()
        ' One diet history for the client, dated today, with one food row and one note.
        DBExecute("Insert into Plan (PlanId, PlanCode, ClientId, Description, StartDate, ModuleCode) Values (1, 'H', ?, 'Monday', ?, 0)", FMain.Client.ClientId, Date.Today)
        DBExecute("Insert into PlanFood (PlanId, PlanCode, ClientId, [Day], MealTimeCode, MealId, MealCode, FoodId, FoodCode, WeightId, Amount, MealAmt) Values (1, 'H', ?, 1, 'B', 0, '', 1, 'U', 1, 1, 0)", FMain.Client.ClientId)
        DBExecute("Insert into PlanNotes (PlanId, PlanCode, ClientId, [Day], MealTimeCode, Description) Values (1, 'H', ?, 1, 'B', 'Skipped lunch')", FMain.Client.ClientId)
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(5)
        Application.DoEvents()
        ' No history row is chosen before the click; the client has only this one.
        FMain.PBHisDeletePlan.PerformClick()
        Assert.Equal({"Are you sure you want to delete the history?"}, D.Said)
        Assert.Empty(DBTable("Select * from PlanNotes where PlanCode = 'H'").Rows)
    End Sub

    ' Of two foods of one name from different databases, each line of the food list dragged onto
    ' a meal adds its own food.
    <Fact>
    Public Sub EachOfTwoLikeNamedFoodsIsDropped()
        ' Each line's food is dropped on the plan grid; the query orders by FoodCode, so each code
        ' should appear exactly once, E before U.
        Assert.Equal({"E", "U"}, TwoApplesAdded(Sub(P As FmAddPlan)
                                                     Dim G As DataGridView = P.GRPlan
                                                     ' The drop point is the centre of the first cell,
                                                     ' and DragEventArgs takes screen coordinates, hence
                                                     ' PointToScreen.
                                                     Dim R As Rectangle = G.GetCellDisplayRectangle(0, 0, False)
                                                     Dim Pt As Point = G.PointToScreen(New Point(R.X + R.Width \ 2, R.Y + R.Height \ 2))
                                                     Dim Args() As Object = {New DragEventArgs(New DataObject(DataFormats.Text, "F"), 0, Pt.X, Pt.Y, DragDropEffects.Copy, DragDropEffects.Copy)}
                                                     ' OnDragDrop is protected, so reflection runs the
                                                     ' grid's drop handling without a real drag.
                                                     GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(G, Args)
                                                 End Sub))
    End Sub

    <Fact>
    Public Sub EachOfTwoLikeNamedFoodsIsSelected()
        ' The same two lines, added with the Select button instead.
        Assert.Equal({"E", "U"}, TwoApplesAdded(Sub(P As FmAddPlan) P.PBSelect.PerformClick()))
        Assert.Empty(D.Said)
    End Sub

    ' Foods 'Apple' of the ElteTo and the User database; each line of the food search is selected
    ' and added by Add, and the codes of the diet history's foods are returned.
    Private Function TwoApplesAdded(ByVal Add As Action(Of FmAddPlan)) As String()
        ' Both Apples get a 200 g medium unit, so either can be added to a meal.
        DBExecute("Insert into Food (FoodId, FoodCode, GroupId, Description, Common, Original, DefaultWeightId, DefaultWeightAmt, Favorite) Values (1, 'E', 100, 'Apple', '', 'Apple', 1, 1, False), (1, 'U', 100, 'Apple', '', 'Apple', 1, 1, False)")
        DBExecute("Insert into FoodWeight (FoodId, FoodCode, WeightId, Amount, Description, Grams) Values (1, 'E', 1, 1, 'medium', 200), (1, 'U', 1, 1, 'medium', 200)")
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                 Dim P As FmAddPlan = X
                                 P.PBSearch.PerformClick()
                                 ' The caller's Add runs once for each search line, with that line
                                 ' selected.
                                 For I As Integer = 0 To 1
                                     P.LBFoods.SelectedIndex = I
                                     Add(P)
                                 Next
                                 P.PBOk.PerformClick()
                             End Sub))
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(5)
        Application.DoEvents()
        FMain.PBHisAddPlan.PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        ' Ordered by FoodCode, so a history holding one food from each database gives {"E", "U"}.
        Return DBTable("Select FoodCode from PlanFood where PlanCode = 'H' order by FoodCode").Rows.Cast(Of DataRow).Select(Function(R) CStr(R(0))).ToArray()
    End Function
End Class
