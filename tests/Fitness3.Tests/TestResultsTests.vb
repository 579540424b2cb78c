' The Test Results tab's list: a result row shows value, goal, units and whether the goal was met;
' the list follows the date range; a selected result is deleted.
Public Class TestResultsTests
    Implements IDisposable
    ''' <summary>
    ''' Passed to Settings when the test starts, and disposed last in Dispose, after Finish.
    ''' </summary>
    Private ReadOnly Env As New TestEnv
    ''' <summary>
    ''' Holds the queued actions that answer the program's forms (D.Drive) and the messages the
    ''' program showed (D.Said), which the delete test reads.
    ''' </summary>
    Private ReadOnly D As New Dialogs

    Public Sub New()
        Licensed(15)
        Settings(Env)
        ' Each action is queued ahead of the call that meets it: the new user ahead of Start, and
        ' the new client ahead of the PBAdd click.
        D.Drive.Enqueue(NewUser("Pat Lee", "pat", "secret"))
        Start()
        D.Drive.Enqueue(NewClient("Ann Smith"))
        FMain.PBAdd.PerformClick()
        ' Waits until a client is loaded, so that FMain.Client.ClientId exists for the inserts
        ' below.
        Pump(Function() Not FMain.NoClient)
        ' Blood pressure (53/E, lower is better): 120/80 against a goal of 130/85, and an older 150/95.
        DBExecute("Insert into ClientTests (ClientId, TestId, TestCode, [Key], CreateDate, [Value], Value2, Goal, Goal2, TestDirectionUp, TestUnitsCode) Values (?, 53, 'E', 1, ?, 120, 80, 130, 85, False, -1)", FMain.Client.ClientId, Date.Today)
        ' The ? placeholders take ClientId and the date in order. This older result, 150/95, is
        ' above its 130/85 goal on a lower-is-better test, so it shows the other picture.
        DBExecute("Insert into ClientTests (ClientId, TestId, TestCode, [Key], CreateDate, [Value], Value2, Goal, Goal2, TestDirectionUp, TestUnitsCode) Values (?, 53, 'E', 2, ?, 150, 95, 130, 85, False, -1)", FMain.Client.ClientId, Date.Today.AddMonths(-2))
        ' Tabs are picked by position; the chart test below goes back to TBTests.Tabs(0).
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(8)
        FMain.TBTests.SelectedTab = FMain.TBTests.Tabs(1)
        ' One row per result, not grouped by test.
        FMain.CBTestGroup.Checked = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The helper is disposed first, then Finish runs, then Env goes last, the reverse of how
        ' they were set up.
        D.Dispose()
        Finish()
        Env.Dispose()
    End Sub

    Private Function Shown(ByVal R As Infragistics.Win.UltraWinGrid.UltraGridRow) As Object()
        ' Returns the cells as an array, so Assert.Equal compares them one by one with the
        ' expected value, goal, units and picture.
        Return {R.Cells("ValueVal").Value, R.Cells("GoalVal").Value, R.Cells("UnitsVal").Value, R.Cells("Pic").Value}
    End Function

    <Fact>
    Public Sub ListShowsEachResultAgainstItsGoal()
        ' The newest result comes first. Today's 120/80 is within 130/85 (Picture1), the result
        ' from two months back is not (Picture2), and units code -1 shows as mmHg.
        Assert.Equal(2, FMain.GRTests.Rows.Count)
        Assert.Equal({"120/80", "130/85", "mmHg", FMain.Picture1.Image}, Shown(FMain.GRTests.Rows(0)))
        Assert.Equal({"150/95", "130/85", "mmHg", FMain.Picture2.Image}, Shown(FMain.GRTests.Rows(1)))
    End Sub

    <Fact>
    Public Sub ListFollowsTheDateRange()
        ' A start date one week back drops the result from two months back and leaves only
        ' today's.
        FMain.EnTestStartDate.Value = Date.Today.AddDays(-7)
        Assert.Equal(1, FMain.GRTests.Rows.Count)
    End Sub

    <Fact>
    Public Sub GroupedListReloadsWithItsColumnsOnce()
        FMain.CBTestGroup.Checked = True
        FMain.EnTestStartDate.Value = Date.Today.AddDays(-7)
        ' After the date change reloads the grouped list, the child band must still hold the
        ' ValueVal column just once, with one result under the single group row.
        Assert.Equal(1, FMain.GRTests.DisplayLayout.Bands(1).Columns.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridColumn).Count(Function(C) C.Key = "ValueVal"))
        Assert.Equal(1, FMain.GRTests.Rows(0).ChildBands(0).Rows.Count)
    End Sub

    ' On a day-first machine, a chart's view button opens the results of the chosen dates: a
    ' weight taken on 10 March with the dates 5 to 20 March.
    <Fact>
    Public Sub ChartViewOnADayFirstMachineOpensTheResultsOfTheDates()
        DBExecute("Insert into TestNorms (TestId, TestCode, StartAge, EndAge, Percent, MaleValue, FemaleValue) Values (2, 'E', 0, 99, 50, 180, 140), (2, 'E', 0, 99, 90, 160, 120)")
        ' A weight of 170, dated 10 March 2024, which lies between the start and end dates set
        ' below.
        DBExecute("Insert into ClientTests (ClientId, TestId, TestCode, [Key], CreateDate, [Value], TestDirectionUp, TestUnitsCode) Values (?, 2, 'E', 3, ?, 170, False, 0)", FMain.Client.ClientId, New Date(2024, 3, 10))
        FMain.TBTests.SelectedTab = FMain.TBTests.Tabs(0)
        FMain.EnTestEndDate.Value = New Date(2024, 3, 20)
        FMain.EnTestStartDate.Value = New Date(2024, 3, 5)
        ' Stays -1 if FmTest never opened, so the assert below also catches a view button that did
        ' nothing.
        Dim Shown As Integer = -1
        ' Runs on the FmTest the click opens: it records how many results the form holds and
        ' closes it so the click can return.
        D.Drive.Enqueue(Sub(F As Form)
                            Shown = CType(F, FmTest).Tests.Count
                            F.Close()
                        End Sub)
        ' en-GB reads dates day first. The button is found by its Tag "E2", which matches the
        ' inserted test's code E and id 2.
        TestEnv.InCulture("en-GB", Sub() FMain.CHNorms.Controls.OfType(Of Button).First(Function(B) "E2".Equals(B.Tag)).PerformClick())
        Assert.Equal(1, Shown)
    End Sub

    <Fact>
    Public Sub DeletesTheSelectedResult()
        ' With no row selected, the click only prompts, and D.Said holds that one message.
        FMain.PBDeleteTest.PerformClick()
        Assert.Equal({"Select a test result to delete."}, D.Said)
        ' Row 1 is the older result, Key 2. After it is deleted, one row is left and the table
        ' keeps only Key 1.
        FMain.GRTests.ActiveRow = FMain.GRTests.Rows(1)
        FMain.PBDeleteTest.PerformClick()
        Assert.Equal("Are you sure you want to delete the test result?", D.Said(1))
        Assert.Equal(1, FMain.GRTests.Rows.Count)
        Assert.Equal(1, DBTable("Select [Key] from ClientTests where TestId = 53").Rows(0)(0))
    End Sub
End Class
