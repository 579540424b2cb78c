' The Meal Plan tab's Recommended view, editing shipped list entries (Admin › Maintain
' Lists) and the Audit Log, each from the main window of a fresh database.
Public Class MealPlanListLogTests
    Inherits ClientTest

    ' One template just above the client's recommendation (the first row), then one below it too.
    <Fact>
    Public Sub RecommendedViewListsTheTemplatesNearTheRecommendation()
        ' The Add Weight button used next is on tab 4; DoEvents lets the tab finish loading before
        ' it is clicked.
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(4)
        Application.DoEvents()
        ' The queued action drives the next form shown modally, here the Add Weight dialog;
        ' failures inside D.Safe are kept in D.Failed and rethrown once the click returns.
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                 Dim A As FmAddWeight = X
                                 A.EnWeight.Text = "150"
                                 A.EnTarget.Text = "150"
                                 A.PBOk.PerformClick()
                             End Sub))
        FMain.PBAddWeight.PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        ' The first four characters of the recommendation are read as a number, so this needs a
        ' four-digit value; with R = 2000, Above is "2050 Calorie Balanced" and Below is "1800
        ' Calorie Light".
        Dim R As Integer = CInt(FMain.LRecom0.Text.Substring(0, 4))
        Dim Above As String = (R + 50) & " Calorie Balanced", Below As String = (R - 200) & " Calorie Light"
        ' ClientId 0 with PlanCode 'U' makes this a template, not a client plan; it is inserted
        ' before tab 6 opens, so the first fill of LBPlans sees it.
        DBExecute("Insert into Plan (PlanId, PlanCode, ClientId, Description, ModuleCode) Values (1, 'U', 0, ?, 0)", Above)
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(6)
        Application.DoEvents()
        Assert.Equal({Above}, FMain.LBPlans.Items.Cast(Of Object).Select(Function(I) I.ToString))
        DBExecute("Insert into Plan (PlanId, PlanCode, ClientId, Description, ModuleCode) Values (2, 'U', 0, ?, 0)", Below)
        ' Checking All and then Recommended again refills the list, so the row inserted after the
        ' tab opened is picked up.
        FMain.RBPlanAll.Checked = True
        FMain.RBPlanRecommended.Checked = True
        ' Below is expected before Above even though it was inserted second with a higher PlanId.
        Assert.Equal({Below, Above}, FMain.LBPlans.Items.Cast(Of Object).Select(Function(I) I.ToString))
        Assert.Empty(D.Said)
    End Sub

    ' A template with a short name is refused for delete and opened for edit.
    <Fact>
    Public Sub ShortTemplateNameIsRefusedForDeleteAndOpenedForEdit()
        ' 'Keto' is a template (ClientId 0, PlanCode 'U'), and the food, weight and PlanFood rows
        ' give it one breakfast item for the edit form to load.
        DBExecute("Insert into Plan (PlanId, PlanCode, ClientId, Description, StartDate, ModuleCode) Values (1, 'U', 0, 'Keto', ?, 0)", Date.Today)
        DBExecute("Insert into Food (FoodId, FoodCode, GroupId, Description, Common, Original, DefaultWeightId, DefaultWeightAmt, Favorite) Values (1, 'U', 100, 'Apple', '', 'Apple', 1, 1, False)")
        DBExecute("Insert into FoodWeight (FoodId, FoodCode, WeightId, Amount, Description, Grams) Values (1, 'U', 1, 1, 'medium', 200)")
        DBExecute("Insert into PlanFood (PlanId, PlanCode, ClientId, [Day], MealTimeCode, MealId, MealCode, FoodId, FoodCode, WeightId, Amount, MealAmt) Values (1, 'U', 0, 1, 'B', 0, '', 1, 'U', 1, 1, 0)")
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(6)
        Application.DoEvents()
        FMain.RBPlanAll.Checked = True
        FMain.LBPlans.SelectedIndex = 0
        FMain.PBDeletePlan.PerformClick()
        ' The refusal comes because the selected plan belongs to no client.
        Assert.Equal({"Only client specific plans may be deleted."}, D.Said)
        Dim Opened As Short = 0
        ' Edit opens FmAddPlan modally; the handler records the PlanId it opened with and cancels,
        ' so nothing is saved.
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                 Opened = CType(X, FmAddPlan).PlanId
                                 CType(X, FmAddPlan).PBCancel.PerformClick()
                             End Sub))
        FMain.PBEditPlan.PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        Pump(Function() True)
        Assert.Equal(1S, Opened)
    End Sub

    <Fact>
    Public Sub ShippedListEntriesAreEditedAndSaved()
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                 Dim L As FmLists = X
                                 ' Each entry is list name, item text and new description; the
                                 ' FmEditList handler is queued before PBEdit because that click
                                 ' shows the dialog and waits for it to close.
                                 For Each E As String() In {New String() {"Exercise Use", "kg", "kilograms"}, New String() {"Test Units", "lbs", "pounds"}}
                                     L.LBLists.SelectedIndex = L.LBLists.FindStringExact(E(0))
                                     L.LBItems.SelectedIndex = L.LBItems.FindStringExact(E(1))
                                     D.Drive.Enqueue(Sub(Y As Form)
                                                         CType(Y, FmEditList).EnDescription.Text = E(2)
                                                         CType(Y, FmEditList).PBOk.PerformClick()
                                                     End Sub)
                                     L.PBEdit.PerformClick()
                                 Next
                                 L.Close()
                             End Sub))
        FMain.ABLists.PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        Pump(Function() True)
        ' In the where clause "and" binds before "or", so exactly the two edited rows are read,
        ' ordered by ListCode; SubList and Conversion are part of each expected string too.
        Assert.Equal({"pounds 14 0", "kilograms 0 0"}, DBTable("Select Description, SubList, Conversion from ListCode where ListCode = 2 and Code = 1 or ListCode = 6 and Code = 2 order by ListCode").Rows.Cast(Of DataRow).Select(Function(Row) String.Join(" ", Row.ItemArray)))
        Assert.Empty(D.Said)
    End Sub

    <Fact>
    Public Sub AuditLogListsThisMonthsActions()
        Dim Start As Date = Nothing, Ends As Date = Nothing, Items As String() = Nothing
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                 Dim A As FmActivityLog = X
                                 ' The values are copied inside the handler because the dialog is
                                 ' gone once PBDone closes it.
                                 Start = A.EnStart.Value
                                 Ends = A.EnEnd.Value
                                 Items = A.LBActivity.Items.Cast(Of Object).Select(Function(I) I.ToString).ToArray
                                 A.PBDone.PerformClick()
                             End Sub))
        FMain.ABAuditLog.PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        Pump(Function() True)
        ' The window opens on a range from the first of this month to today.
        Assert.Equal(New Date(Today.Year, Today.Month, 1), Start.Date)
        Assert.Equal(Today, Ends.Date)
        Assert.Contains(Items, Function(I) I.EndsWith(Today.ToShortDateString & " - Added Ann Smith"))
    End Sub
End Class
