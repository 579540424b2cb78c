' Jobs of the classes and forms 004 lacked: performing a test, the calculator, pyramid sets, the reports they print.
Public Class OwnJobTests
    Inherits ClientTest

    ''' <summary>
    ''' Checks the expression evaluator: variables, operator precedence and grouping, built-in
    ''' functions, number literals, and the errors it raises on bad input.
    ''' </summary>
    <Fact>
    Public Sub Evaluator()
        Dim E As New CEvaluator
        E.Variables("F0") = 2
        ' This variable is stored as lower-case "f1" but read as "F1" below, so variable names are
        ' expected to match regardless of case.
        E.Variables("f1") = 3
        ' Multiplication binds before addition: 2 + 3 * 4 = 14.
        Assert.Equal(14.0, E.Evaluate("F0 + F1 * 4"))
        ' Power binds tighter than unary minus: -(2 ^ 2) = -4, not (-2) ^ 2 = 4.
        Assert.Equal(-4.0, E.Evaluate("-F0 ^ 2"))
        ' Power groups from the right: 2 ^ (3 ^ 2) = 2 ^ 9 = 512, where grouping from the left
        ' would give 8 ^ 2 = 64.
        Assert.Equal(512.0, E.Evaluate("2^3^2"))
        ' log is base 10 here: log(100) = 2.
        Assert.Equal(2.0, E.Evaluate("log(100)"))
        ' iif returns its second argument when the condition holds; 2 < 3, so the result is 5.
        Assert.Equal(5.0, E.Evaluate("iif(F0 < F1, 5, 6)"))
        Assert.Equal(3.5, E.Evaluate("max(1, 3.5, 2)"))
        Assert.Equal(5.6E-7, E.Evaluate("5.6E-7"))
        ' A dangling operator, an unset variable, an unknown function and an unclosed parenthesis
        ' each raise ArgumentException instead of returning a value.
        Assert.Throws(Of ArgumentException)(Function() E.Evaluate("F0 +"))
        Assert.Throws(Of ArgumentException)(Function() E.Evaluate("F9"))
        Assert.Throws(Of ArgumentException)(Function() E.Evaluate("foo(1)"))
        Assert.Throws(Of ArgumentException)(Function() E.Evaluate("(1"))
    End Sub

    ''' <summary>
    ''' Enters results for two tests in one dialog, then loads, updates and adds results through
    ''' CTest directly.
    ''' </summary>
    <Fact>
    Public Sub PerformTestSavesResultAndEditLoadsIt()
        Dim F As New FmTest
        F.Tests.Add(2S, "E", FMain.Client.ClientId)
        F.Tests.Add(53S, "E", FMain.Client.ClientId)
        ' The queued action drives the dialog that ShowDialog opens below; values typed for the
        ' first test must survive switching the selection to the second test.
        D.Drive.Enqueue(Sub(X As Form)
                            Dim T As FmTest = X
                            T.EnValue.Text = "180.5"
                            T.EnGoal.Text = "170"
                            T.EnNotes.Text = "morning"
                            T.LBTests.SelectedIndex = 1
                            ' A two-part entry is typed as "120/80" and stored as Value 120 and
                            ' Value2 80.
                            T.EnValue.Text = "120/80"
                            T.PBOk.PerformClick()
                        End Sub)
        F.ShowDialog()
        Assert.False(F.CancelFlag)
        Dim R As DataTable = DBTable("Select TestId, [Key], Value, Value2, Goal, Notes, TestUnitsCode from ClientTests where ClientId = ? order by TestId", FMain.Client.ClientId)
        ' There is one row per test, ordered by TestId, so row 0 is test 2 and row 1 is test 53.
        Assert.Equal(2, R.Rows.Count)
        Assert.Equal(180.5, CDbl(R.Rows(0)("Value")))
        Assert.Equal(170.0, CDbl(R.Rows(0)("Goal")))
        Assert.Equal("morning", R.Rows(0)("Notes"))
        ' The first result a client has for a test gets Key 0.
        Assert.Equal(0, CInt(R.Rows(0)("Key")))
        Assert.Equal(120.0, CDbl(R.Rows(1)("Value")))
        Assert.Equal(80.0, CDbl(R.Rows(1)("Value2")))
        ' The last argument picks an existing result by Key; the description, unit and sub-list
        ' come from the test's definition.
        Dim T2 As New CTest(2, "E", FMain.Client.ClientId, 0)
        Assert.Equal(180.5, T2.Value)
        Assert.Equal("Weight", T2.Description)
        Assert.Equal("lbs", T2.UnitDescription)
        Assert.Equal(14S, T2.SubList)
        ' Saving a loaded result updates its row in place instead of adding a new one.
        T2.Value = 175
        T2.Save()
        Assert.Equal(175.0, CDbl(DBTable("Select Value from ClientTests where TestId = 2").Rows(0)(0)))
        ' a new result takes the last goal
        Dim T3 As New CTest(2, "E", FMain.Client.ClientId)
        Assert.Equal(170.0, T3.Goal.Value)
        T3.Value = 172
        T3.Save()
        ' Without a Key the result is new, and Save gives it the next Key after the existing 0,
        ' which is 1.
        Assert.Equal(1, T3.Key)
        ' Performing a test also writes a line to the client's history; the line is searched for
        ' among all history descriptions joined with "|".
        Assert.Contains("Performed Test: Weight", String.Join("|", DBTable("Select Description from ClientHistory").Rows.Cast(Of DataRow).Select(Function(x) x(0).ToString)))
    End Sub

    ''' <summary>
    ''' A CTest made with no arguments is a new test definition, and saving it files it as a user
    ''' test (code "U") with the first free id, 1.
    ''' </summary>
    <Fact>
    Public Sub DefinitionSavedAsNewUserTest()
        Dim T As New CTest
        T.Description = "Grip"
        T.UnitId = 7
        T.CategoryId = 1
        T.TestDirectionUp = True
        T.HelpText = "Squeeze"
        T.Save()
        Assert.Equal("U", T.TestCode)
        Assert.Equal(1S, T.TestId)
        ' Loading by id and code "U" brings back the definition; unit 7 reads as "repetitions",
        ' and a new user test has no norms.
        Dim L As New CTest(1, "U")
        Assert.True(L.TestDirectionUp)
        Assert.Equal("repetitions", L.UnitDescription)
        Assert.False(L.HasNorms())
        L.Description = "Grip strength"
        ' A second Save on a loaded definition updates the same Tests row.
        L.Save()
        Assert.Equal("Grip strength", DBTable("Select Description from Tests where TestId = 1 and TestCode = 'U'").Rows(0)(0))
    End Sub

    ''' <summary>
    ''' Runs a two-field calculator and checks that its inputs are taken into the given test's F
    ''' fields.
    ''' </summary>
    <Fact>
    Public Sub CalculatorAnswersIntoTest()
        ' The formula uses only F0 and F1, and FFormula is left empty.
        DBExecute("Insert into Calculator (CalcId, CalcName, CategoryId, [Module], F0Desc, F0ListCode, F1Desc, F1ListCode, MFormula, FFormula, AnswerUnitCode, Description) Values (1, 'BMI', 1, 0, 'Weight', 14, 'Height', 1, '703 * F0 / F1 ^ 2', '', 3, 'Body mass index')")
        Dim T As New CTest(2, "E", FMain.Client.ClientId)
        Dim F As New FmCalculator
        F.CalcId = 1
        F.Test = T
        D.Drive.Enqueue(Sub(X As Form)
                            Dim C As FmCalculator = X
                            C.EnField0.Text = "70"
                            C.CmUnits0.SelectedValue = 1S
                            C.EnField1.Text = "70"
                            C.CmUnits1.SelectedValue = 2S
                            C.PBCalcExit.PerformClick()
                        End Sub)
        F.ShowDialog()
        Assert.False(F.CancelFlag)
        ' The expected answer is 703 × 70 × 2.2046 / 70², that is 108488.366 / 4900 = 22.1405…,
        ' rounded to 22.14.
        Assert.Equal(Math.Round(703 * 70 * 2.2046 / 4900, 2), F.Answer)
        ' The test keeps the entry as typed together with its unit code; F2 stays empty because
        ' only two fields exist.
        Assert.Equal(70.0, T.F0.Value)
        Assert.Equal(1S, T.F0Code.Value)
        Assert.False(T.F2.HasValue)
        Dim I As New Bitmap(F.Width, F.Height)
    End Sub

    ''' <summary>
    ''' Saves two pyramid sets for a program exercise, reads them back as results, records actual
    ''' values and checks Clone.
    ''' </summary>
    <Fact>
    Public Sub PyramidsSaveAndResults()
        Dim Tr
        DBExecute("Insert into History (History_Key, ClientId, [Date]) Values (1, ?, ?)", FMain.Client.ClientId, Now)
        ' This History_Detail row names the program, order 3 and exercise 12 that the pyramid rows
        ' belong to.
        DBExecute("Insert into History_Detail (History_Key, Program, ProgramOrder, Exercise_Counter, Exercise_Code, Sets, Repetitions) Values (1, 'M', 3, 12, 'E', -1, 0)")
        Dim P As New CPyramids
        P.Add(New CPyramid(10, 0, "50", 0, 0, "lbs"))
        P.Add(New CPyramid(8, 0, "60", 0, 1, "lbs"))
        ' Save works inside the caller's transaction, and the rows are counted only after Commit.
        Tr = DB.BeginTransaction
        P.Save(1, 12, "E", 1, "M", Tr)
        Tr.Commit()
        ' The rows are expected to carry ProgramOrder 3 from the History_Detail row, a value that
        ' is not among Save's arguments.
        Assert.Equal(2, DBTable("Select * from Pyramids where ProgramOrder = 3").Rows.Count)
        Dim R As New CPyramids
        R.GetResults(1, 12, "E", "M")
        Assert.Equal(2, R.Count)
        ' The actual weight starts as the planned weight, "60" for set 1.
        Assert.Equal(60S, R(1).ActualWeight)
        R(1).ActualWeight = 65
        R(1).ActualRepetitions = 7
        ' SaveResults writes the actual repetitions and weight back to that set's row.
        R.SaveResults(1, 12, "E", "M")
        Dim A As DataTable = DBTable("Select ARepetitions, AWeight from Pyramids where [Set] = 1")
        Assert.Equal(7, CInt(A.Rows(0)(0)))
        Assert.Equal(65, CInt(A.Rows(0)(1)))
        ' Clone copies the items as well: changing the clone's first set leaves the original's 50
        ' in place.
        Dim C As CPyramids = R.Clone()
        C(0).ActualWeight = 1
        Assert.Equal(50S, R(0).ActualWeight)
    End Sub

    ''' <summary>
    ''' Builds each listed report with only its flag set and expects at least one page from each.
    ''' </summary>
    <Fact>
    Public Sub ReportsRender()
        ' Seeds two-part and single results, a protocol, norms at 25, 50 and 75 percent, and a
        ' goal linked to test 2, so the reports have data to print.
        DBExecute("Insert into ClientTests (ClientId, TestId, TestCode, [Key], CreateDate, [Value], Value2, Goal, Goal2, TestDirectionUp, TestUnitsCode) Values (?, 53, 'E', 1, ?, 120, 80, 130, 85, False, -1)", FMain.Client.ClientId, Date.Today)
        DBExecute("Insert into ClientTests (ClientId, TestId, TestCode, [Key], CreateDate, [Value], Goal, TestDirectionUp, TestUnitsCode) Values (?, 2, 'E', 0, ?, 180, 170, False, -1)", FMain.Client.ClientId, Date.Today)
        DBExecute("Insert into TestProtocolTests (ProtocolId, TestId, TestCode, TestOrder) Values (1, 2, 'E', 1)")
        DBExecute("Insert into ClientTests (ClientId, TestId, TestCode, [Key], CreateDate, [Value], Goal, TestDirectionUp, TestUnitsCode) Values (?, 2, 'E', 1, ?, 176, 170, False, -1)", FMain.Client.ClientId, Date.Today.AddDays(-7))
        DBExecute("Insert into TestNorms (TestId, TestCode, StartAge, EndAge, Percent, MaleValue, FemaleValue) Values (2, 'E', 0, 120, 25, 200, 180), (2, 'E', 0, 120, 50, 175, 150), (2, 'E', 0, 120, 75, 160, 140)")
        DBExecute("Insert into ClientGoals (ClientId, GoalId, GoalCode, Status, CreateDate) Values (?, 1, 'E', 'S', ?)", FMain.Client.ClientId, Date.Today)
        DBExecute("Insert into Goals (GoalId, GoalCode, Description) Values (1, 'E', 'Lose weight')")
        DBExecute("Insert into GoalTests (GoalId, GoalCode, TestId, TestCode) Values (1, 'E', 2, 'E')")
        Dim Flags() As String = {"RPTests", "RPExercises", "RPClientGoals", "RPBloodPressure", "RPClients", "RPPlans", "RPRecipes", "RPGroupList", "RPGroupAtoB", "RPGroupAtoBPercent", "RPFitnessBook", "RPPhysiologic"}
        For Each Flag As String In Flags
            Dim R As New CReport
            R.Client = FMain.Client
            R.StartDate = Date.Today.AddMonths(-1)
            R.EndDate = Date.Today
            R.BStartDate = Date.Today.AddMonths(-1)
            R.BEndDate = Date.Today
            R.StartAge = 0 : R.EndAge = 120 : R.BStartAge = 0 : R.BEndAge = 120
            ' The flag is a public field looked up by name; a name with no such field makes
            ' GetField return Nothing, and SetValue then throws.
            GetType(CReport).GetField(Flag).SetValue(R, True)
            Dim Rpt = R.GetReport()
            Assert.True(Rpt.Document.Pages.Count > 0, Flag)
        Next
    End Sub

    ' The text of the report GetReport makes with the one flag set, exported to PDF.
    Private Function ReportText(ByVal Flag As String, ByVal From As Date, ByVal Till As Date) As String
        Dim R As New CReport
        R.Client = FMain.Client
        R.StartDate = From
        R.EndDate = Till
        R.StartAge = 0 : R.EndAge = 120
        GetType(CReport).GetField(Flag).SetValue(R, True)
        ' The file is named after the flag, so each report exports to its own file in the test
        ' folder.
        Dim Pdf As String = Env.Folder & Flag & ".pdf"
        Call New DataDynamics.ActiveReports.Export.Pdf.PdfExport().Export(R.GetReport().Document, Pdf)
        Return PdfText(Pdf)
    End Function

    <Fact>
    Public Sub ListReportsPrintEveryRow()
        ' This history line is dated yesterday, inside the seven-day range.
        DBExecute("Insert into ClientHistory (ClientId, CreateDate, Description, UserId) Values (?, ?, 'Plan printed', 'pat')", FMain.Client.ClientId, Date.Today.AddDays(-1))
        DBExecute("Insert into Goals (GoalId, GoalCode, Description) Values (1, 'E', 'Lose weight'), (2, 'E', 'Run a mile')")
        ' Both goals are dated 12 hours before today's midnight, within the range; status "S" is
        ' expected to print as Not Achieved and "A" as Achieved.
        DBExecute("Insert into ClientGoals (ClientId, GoalId, GoalCode, Status, CreateDate) Values (?, 1, 'E', 'S', ?), (?, 2, 'E', 'A', ?)", FMain.Client.ClientId, Date.Today.AddHours(-12), FMain.Client.ClientId, Date.Today.AddHours(-12))
        Dim T As String = ReportText("RPActivity", Date.Today.AddDays(-7), Date.Today)
        Assert.Contains("Plan printed", T)
        T = ReportText("RPFitnessBook", Date.Today.AddDays(-7), Date.Today)
        Assert.Contains("Goal: Lose weight (Not Achieved)", T)
        Assert.Contains("Goal: Run a mile (Achieved)", T)
    End Sub

    <Fact>
    Public Sub GroupReportKeepsToTheRangeAndPrintsEveryTest()
        DBExecute("Insert into ClientTests (ClientId, TestId, TestCode, [Key], CreateDate, [Value], Value2, TestDirectionUp, TestUnitsCode) Values (?, 53, 'E', 0, ?, 120, 80, False, -1)", FMain.Client.ClientId, Date.Today.AddDays(-2))
        ' Two weight results: 180 yesterday and 200 today.
        DBExecute("Insert into ClientTests (ClientId, TestId, TestCode, [Key], CreateDate, [Value], TestDirectionUp, TestUnitsCode) Values (?, 2, 'E', 0, ?, 180, False, -1), (?, 2, 'E', 1, ?, 200, False, -1)", FMain.Client.ClientId, Date.Today.AddDays(-1), FMain.Client.ClientId, Date.Today)
        ' The range ends at yesterday's midnight, so only 180 counts and the median is 180; had
        ' today's 200 been included, the median would be 190.
        Dim T As String = ReportText("RPGroupPerformance", Date.Today.AddDays(-7), Date.Today.AddDays(-1))
        Assert.Contains("Test: Blood Pressure", T)
        Assert.Contains("Test: Weight", T)
        Assert.Contains("Median:180 lbs", T)
    End Sub
End Class
''' <summary>
''' Drives the pyramid dialog for an exercise, first to plan its sets and then to enter results.
''' </summary>
Public Class PyramidDialogTests
    Inherits ClientTest
    <Fact>
    Public Sub PyramidsDialog()
        ' Gives list 8 a conversion of 1 and opens DsTimes on its rows before the dialog reads
        ' them.
        DBExecute("Update ListCode set Conversion = 1 where ListCode = 8")
        DsTimes.Open("Select * from ListCode where ListCode = 8 and LanguageCode = 0 order by Code", DB)
        DBExecute("Insert into Exercise (Exercise_Counter, Exercise_Code, Exercise_Description, CommonName) Values (12, 'E', 'Bench Press', 'Bench')")
        ' The exercise text gives 3 sets of 10 at weight "100", so the dialog starts with three
        ' rows.
        DBExecute("Insert into Exercise_Text (Exercise_Counter, Exercise_Code, Language_Code, Sets, Repetitions, Repetition_Code, Times_Code, Weight, Weight_Code, Rest, Rest_Code, Hold, Hold_Code, Rate, Rate2, Rate_Code) Values (12, 'E', 0, 3, 10, 1, 1, '100', 0, 0, 0, 0, 0, 0, 0, 0)")
        DBExecute("Insert into Picture (Exercise_Counter, Exercise_Code, Picture_Seq, Picture, Alignment) Values (12, 'E', 0, 'Blank', 'S')")
        Dim X As New CExercise(12, "E", "M", FMain.Client.ClientId, False)
        Dim F As New FmPyramids
        F.Exercise = X
        D.Drive.Enqueue(Sub(Fm As Form)
                            Dim P As FmPyramids = Fm
                            Assert.Equal(3, P.GRPyramids.Rows.Count)
                            P.PBAdd.PerformClick()
                            Assert.Equal(4, P.GRPyramids.Rows.Count)
                            P.PBOk.PerformClick()
                        End Sub)
        F.ShowDialog()
        Assert.True(X.HasPyramids)
        ' Each set's weight is 75% of the one before, in whole numbers: 100, 75, then 56.25
        ' becomes 56; the added fourth set repeats 56.
        Assert.Equal({100S, 75S, 56S, 56S}, X.Pyramids.Cast(Of CPyramid).Select(Function(p) p.Weight).ToArray)
        ' SetVal numbers the sets from 0.
        Assert.Equal({0S, 1S, 2S, 3S}, X.Pyramids.Cast(Of CPyramid).Select(Function(p) p.SetVal).ToArray)
        ' results
        Dim R As New FmPyramids
        ' Results mode shows the actual-repetitions column, and the edit is expected to reach the
        ' same pyramid objects that X holds.
        R.PyramidResults = True
        R.Pyramids = X.Pyramids
        R.ExerciseName = "Bench"
        D.Drive.Enqueue(Sub(Fm As Form)
                            Dim P As FmPyramids = Fm
                            Assert.False(P.GRPyramids.DisplayLayout.Bands(0).Columns("GRActualReps").Hidden)
                            P.GRPyramids.Rows(0).Cells("GRActualReps").Value = 9S
                            P.PBOk.PerformClick()
                        End Sub)
        R.ShowDialog()
        Assert.Equal(9S, X.Pyramids(0).ActualRepetitions)
    End Sub
End Class
