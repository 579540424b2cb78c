' Jobs of the shared classes behind the forms: the client's height on save, the chart results kept
' per test, the nutrient totals of an empty plan and the tests a fitness book takes in.
Public Class CoreClassTests
    Inherits ClientTest

    ' A height that is no number is refused with the message rather than failing the save.
    <Fact>
    Public Sub AHeightThatIsNoNumberIsRefused()
        FMain.EnClientHeight.Text = "tall"
        Assert.False(FMain.Client.Save(FMain))
        Assert.Equal({"A valid height must be specified."}, D.Said)
    End Sub

    ' The charts keep the seven latest results of each test, the first test too.
    <Fact>
    Public Sub ChartsKeepSevenResultsOfTheFirstTest()
        For I As Integer = 0 To 7
            DBExecute("Insert into ClientTests (ClientId, TestId, TestCode, [Key], CreateDate, [Value], TestDirectionUp, TestUnitsCode) Values (?, 2, 'E', ?, ?, ?, False, -1)", FMain.Client.ClientId, I, Date.Today.AddDays(-I), 180 - I)
        Next
        Dim T As New CChTests(FMain.Client.ClientId, "M", 45, Date.Today.AddMonths(-1), Date.Today)
        Assert.Equal(7, T.Count)
    End Sub

    ' The whole-plan totals of a plan without foods stay empty.
    <Fact>
    Public Sub AnEmptyPlanHasNoTotals()
        Dim N As New CNuts(FMain.Client.ClientId)
        N.PopulateAll(-1, "", "", 1, "C", -1, -1, "", -1, 0)
        Assert.Equal(0, N.Count)
    End Sub

    ' A test stored at midnight of the start date is in the fitness book.
    <Fact>
    Public Sub TheFitnessBookTakesATestFromMidnightOfTheStartDate()
        DBExecute("Insert into ClientTests (ClientId, TestId, TestCode, [Key], CreateDate, [Value], Goal, TestDirectionUp, TestUnitsCode) Values (?, 2, 'E', 0, ?, 180, 170, False, -1)", FMain.Client.ClientId, Date.Today)
        Dim Pages As New List(Of Integer)
        For Each Start As Date In {Date.Today.AddDays(-1), Date.Today}
            Dim R As New CReport
            R.Client = FMain.Client
            R.StartDate = Start
            R.EndDate = Date.Today
            R.RPFitnessBook = True
            Pages.Add(R.GetReport().Document.Pages.Count)
        Next
        Assert.Equal(Pages(0), Pages(1))
    End Sub
End Class
