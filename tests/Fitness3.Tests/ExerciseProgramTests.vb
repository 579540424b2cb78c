' Exercise and testing jobs, through the forms and FmMain with keys and clicks sent as window messages:
' norms typed in FmNorms, the exercise program's settings grid, a second program, exercise
' results, the grouped test results, the Standard protocol and the shipped calculators.
Public Class ExerciseProgramTests
    Inherits ClientTest

    ' Keys as the message loop hands them on: WM_KEYDOWN (after PreProcessMessage), WM_CHAR for a
    ' character, to the grid's editor while it edits, else to the grid.
    Private Const WM_KEYDOWN As Integer = &H100, WM_CHAR As Integer = &H102
    ''' <summary>
    ''' Builds a real Message for the control's own handle and delivers it at once by calling the
    ''' protected Control.WndProc through reflection. The call runs the most derived override, so
    ''' the grid or its editing control handles the message before Post returns, and nothing goes
    ''' through the Windows queue.
    ''' </summary>
    Private Shared Sub Post(ByVal C As Control, ByVal Msg As Integer, ByVal W As Integer)
        Dim M As Message = Message.Create(C.Handle, Msg, New IntPtr(W), IntPtr.Zero)
        ' A key-down is first offered to PreProcessMessage, as the message loop would offer it.
        ' When that handles the key (Tab and other dialog or navigation keys), it is not also sent
        ' to WndProc, so the key is never acted on twice.
        If Msg = WM_KEYDOWN AndAlso C.PreProcessMessage(M) Then Return
        Dim Args() As Object = {M}
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C, Args)
    End Sub
    ''' <summary>
    ''' The target is the grid's editing control while a cell is in edit mode, else the grid itself.
    ''' DoEvents then lets whatever the key started, such as ending an edit and moving the current
    ''' cell, finish before the next step.
    ''' </summary>
    Private Shared Sub Key(ByVal G As DataGridView, ByVal K As Keys)
        Post(If(G.EditingControl, G), WM_KEYDOWN, K)
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Each character becomes a key-down carrying its uppercase code, which is the virtual key for
    ''' letters and digits, followed by WM_CHAR carrying the character itself. For example, "15"
    ''' sends down 0x31, char '1', down 0x35, char '5'.
    ''' </summary>
    Private Shared Sub Type(ByVal G As DataGridView, ByVal S As String)
        For Each Ch As Char In S
            ' The target is worked out again for every message, because the first keystroke on a
            ' cell can start editing and create the editing control that the later keystrokes must
            ' reach.
            Post(If(G.EditingControl, G), WM_KEYDOWN, AscW(Char.ToUpper(Ch)))
            Post(If(G.EditingControl, G), WM_CHAR, AscW(Ch))
            Application.DoEvents()
        Next
    End Sub
    ' A left click at a grid cell's middle (down, up, click) as the mouse gives it.
    Private Shared Sub Click(ByVal G As DataGridView, ByVal Col As Integer, ByVal Row As Integer)
        ' The rectangle is in grid client coordinates. If the cell is not displayed it is empty,
        ' and the click then lands at the grid's top-left corner.
        Dim R As Rectangle = G.GetCellDisplayRectangle(Col, Row, False)
        Dim Pt As New Point(R.X + R.Width \ 2, R.Y + R.Height \ 2)
        ' The lParam packs X in the low word and Y in the high word. A cell at (100, 40) sized 80
        ' x 22 gives the point (140, 51), which is sent as 140 Or (51 << 16).
        Dim Lp As New IntPtr(Pt.X Or (Pt.Y << 16))
        For Each Msg As Integer In {&H201, &H202}
            ' These are WM_LBUTTONDOWN and WM_LBUTTONUP. The wParam is 1 (MK_LBUTTON, button held)
            ' on the down message and 0 on the up message.
            Dim M As Message = Message.Create(G.Handle, Msg, New IntPtr(If(Msg = &H201, 1, 0)), Lp)
            Dim Args() As Object = {M}
            GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(G, Args)
        Next
        ' Lets the grid finish what the click began, such as making the cell current or entering
        ' edit mode, before keys follow.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub NormsTypedAndSaved()
        ' TestId 2 and TestCode "E" must match the filter of the query that reads the saved norms
        ' back.
        Dim F As New FmNorms With {.TestId = 2, .TestCode = "E", .TestName = "Weight"}
        ' The queued action works the dialog once ShowDialog opens it. Any exception it kept in
        ' D.Failed is rethrown after ShowDialog returns.
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                            Dim N As FmNorms = X
                            Dim G = N.GRNorms
                            ' Each string gives StartAge, EndAge, Percent, MaleValue and
                            ' FemaleValue in the column order of the read-back query. Every norm
                            ' starts with a click on the first cell of row 0, and each value is
                            ' followed by Tab to move on to the next cell.
                            For Each Norm In {"20 29 25 200 180", "20 29 50 180 160", "20 29 75 160 140"}
                                Click(G, 0, 0)
                                For Each V In Norm.Split(" "c)
                                    Type(G, V)
                                    Key(G, Keys.Tab)
                                Next
                            Next
                            ' OK saves the norms and ends the dialog, so ShowDialog returns.
                            N.PBOk.PerformClick()
                        End Sub))
        F.ShowDialog()
        If D.Failed IsNot Nothing Then Throw D.Failed
        Assert.Empty(D.Said)
        ' Ordering by Percent (25, 50, 75) puts the rows in the same order as the expected
        ' strings.
        Dim R As DataTable = DBTable("Select StartAge, EndAge, Percent, MaleValue, FemaleValue from TestNorms where TestId = 2 and TestCode = 'E' order by Percent")
        ' CDbl then ToString prints whole stored numbers without decimals, so 200 comes out as
        ' "200".
        Assert.Equal({"20 29 25 200 180", "20 29 50 180 160", "20 29 75 160 140"},
                     R.Rows.Cast(Of DataRow).Select(Function(W) String.Join(" ", W.ItemArray.Select(Function(V) CDbl(V).ToString()))).ToArray())
    End Sub

    ' Tests picked for a new goal stay picked when a test is edited before the goal is saved.
    <Fact>
    Public Sub PickedTestsStayAfterATestIsEdited()
        ' Both are filled inside the dialog action and read only after ShowDialog returns.
        Dim First As String = Nothing, Picked As String() = Nothing
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                            Dim T As FmTests = X
                            T.LBTests.SelectedIndex = 0
                            First = T.LBTests.SelectedItem
                            ' PBRight moves the selected test into LBSelected. The test is edited
                            ' only after that, so the edit has to leave the pick in place.
                            T.PBRight.PerformClick()
                            T.PBEditTest.PerformClick()
                            Picked = T.LBSelected.Items.Cast(Of String).ToArray
                            ' Disposing the form from inside its own action ends ShowDialog.
                            T.Dispose()
                        End Sub))
        ' Queued second, for the form that PBEditTest opens, which it simply closes.
        D.Drive.Enqueue(D.Safe(Sub(X As Form) X.Close()))
        Dim F As New FmTests With {.GoalCode = "U"}
        F.ShowDialog()
        If D.Failed IsNot Nothing Then Throw D.Failed
        ' The selected list must hold exactly the one test that was moved right.
        Assert.Equal({First}, Picked)
    End Sub

    ' With two activities ticked, the one left without an activity is asked for.
    <Fact>
    Public Sub METCalculatorAsksForEachTickedActivity()
        ' Activity 0 is ticked but given no activity, while activity 1 is filled in completely, so
        ' the only complaint can be about row 0.
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                            Dim M As FmMETCalc = X
                            M.EnWeight.Text = "150"
                            M.CmWeightUnits.SelectedIndex = 0
                            M.CBActivity0.Checked = True
                            M.CBActivity1.Checked = True
                            M.CmActivity1.SelectedItem = "Running, 6 mph"
                            M.EnTime1.Value = 30
                            M.CmTimeUnits1.SelectedIndex = 1
                            M.EnWeek1.Value = 1
                            M.PBCalculate.PerformClick()
                            M.Close()
                        End Sub))
        ' The button opens FmMETCalc, which the queued action fills in and closes.
        FMain.ABMetCalc.PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        Assert.Equal({"A valid activity must be entered."}, D.Said)
    End Sub

    ' A private field of the main window.
    Private Shared Function Field(ByVal Name As String) As Object
        ' Reads a non-public instance field of FMain by name. If no field has that name, GetField
        ' returns Nothing and the call throws.
        Return GetType(FmMain).GetField(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(FMain)
    End Function

    ' Bench Press given to the client on 4 Mar 2024 (its actual values never recorded), then
    ' chosen from that previous program into a new one.
    Private Sub BenchFromPreviousProgram()
        ' The previous program must exist in History before a new program is started.
        BenchGivenBefore()
        FMain.PBTasksNewExer.PerformClick()
        ' Search index 1 lists previous programs. With only one history, the first leaf three
        ' levels down is Bench Press.
        FMain.CMSearch.SelectedIndex = 1
        FMain.TRExercise.ActiveNode = FMain.TRExercise.Nodes(0).Nodes(0).Nodes(0)
        FMain.PBSelectWorkout.PerformClick()
    End Sub
    Private Sub BenchGivenBefore()
        ' Exercise 12 'E', with default text of 3 sets of 10 repetitions, weight 100 and rest 30,
        ' and a picture row.
        DBExecute("Insert into Exercise (Exercise_Counter, Exercise_Code, Exercise_Description, CommonName, Pectoral_Flag, Stretch_Flag, Module0) Values (12, 'E', 'Bench Press', 'Bench', True, False, True)")
        DBExecute("Insert into Exercise_Text (Exercise_Counter, Exercise_Code, Language_Code, Sets, Repetitions, Repetition_Code, Times_Code, Weight, Weight_Code, Rest, Rest_Code, Hold, Hold_Code, Rate, Rate2, Rate_Code) Values (12, 'E', 0, 3, 10, 1, 1, '100', 1, 30, 1, 0, 0, 0, 0, 0)")
        DBExecute("Insert into Picture (Exercise_Counter, Exercise_Code, Picture_Seq, Picture, Alignment) Values (12, 'E', 0, 'Blank', 'S')")
        ' History key 1 for the current client. The detail row below repeats the defaults as
        ' program 'M', order 1, and leaves the actual-result columns unset.
        DBExecute("Insert into History (History_Key, ClientId, [Date]) Values (1, ?, ?)", FMain.Client.ClientId, New Date(2024, 3, 4))
        DBExecute("Insert into History_Detail (History_Key, Program, ProgramOrder, Exercise_Counter, Exercise_Code, Sets, Repetitions, Repetition_Units, Times_Units, Weight, Weight_Units, Hold, Hold_Units, Rest, Rest_Units, Rate, Rate2, Rate_Units) Values (1, 'M', 1, 12, 'E', 3, 10, 'repetitions', 'times a day', '100', 'lbs', 0, '', 30, 'seconds', 0, 0, '')")
    End Sub

    ' A later workout without Bench Press leaves the settings it was last given in use.
    <Fact>
    Public Sub LastGivenSettingsOutliveALaterWorkoutWithoutTheExercise()
        BenchGivenBefore()
        ' Raising the sets to 4 makes the history value differ from the default 3. The later
        ' history key 2 holds only exercise 13, so CExercise must take 4 from key 1 rather than 2
        ' or the default.
        DBExecute("Update History_Detail set Sets = 4 where History_Key = 1")
        DBExecute("Insert into History (History_Key, ClientId, [Date]) Values (2, ?, ?)", FMain.Client.ClientId, New Date(2024, 3, 11))
        DBExecute("Insert into History_Detail (History_Key, Program, ProgramOrder, Exercise_Counter, Exercise_Code, Sets, Repetitions) Values (2, 'M', 1, 13, 'E', 2, 8)")
        Assert.Equal(4, CInt(New CExercise(12, "E", "M", FMain.Client.ClientId, False).Sets))
    End Sub

    <Fact>
    Public Sub SecondProgramSaved()
        BenchFromPreviousProgram()
        ' The workout tree keys the exercise by code then counter.
        Assert.Equal("E12", FMain.TRWorkout.Nodes(0).Key)
        FMain.PBNext.PerformClick()
        FMain.PBSave.PerformClick()
        Assert.Empty(D.Said)
        ' One row is the inserted history and the other is the program just saved.
        Assert.Equal(2, CInt(DBTable("Select Count(*) from History where ClientId = ?", FMain.Client.ClientId).Rows(0)(0)))
        Dim R As DataTable = DBTable("Select Exercise_Counter, Exercise_Code, Sets, Repetitions from History_Detail where History_Key = 2")
        ' The new program copies the planned settings of the previous one.
        Assert.Equal("12 E 3 10", String.Join(" ", R.Rows(0).ItemArray))
        ' results recorded for it (as Record Exercise Results writes them), then a third program
        DBExecute("Update History_Detail Set ASets = 12, ARepetitions = 8, AWeight = '95' where History_Key = 2")
        ' The tab is selected anew before Bench is chosen again from the previous programs.
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(9)
        FMain.CMSearch.SelectedIndex = 1
        FMain.TRExercise.ActiveNode = FMain.TRExercise.Nodes(0).Nodes(0).Nodes(0)
        FMain.PBSelectWorkout.PerformClick()
        FMain.PBNext.PerformClick()
        FMain.PBSave.PerformClick()
        Assert.Empty(D.Said)
        R = DBTable("Select Sets, Repetitions, Weight from History_Detail where History_Key = 3")
        ' The recorded results (12 sets, 8 repetitions, weight 95) replace the planned 3, 10 and
        ' 100 in the next program.
        Assert.Equal("12 8 95", String.Join(" ", R.Rows(0).ItemArray))
    End Sub

    ' The settings grid's line of the exercise, as DataGridView shows it.
    Private Shared Function Line(ByVal G As DataGridView) As DataGridViewRow
        ' Picks the first grid row whose Tag is an UltraGridRow bound to a CExercise. First throws
        ' if no such row exists.
        Return G.Rows.Cast(Of DataGridViewRow).First(Function(R) TypeOf R.Tag Is Infragistics.Win.UltraWinGrid.UltraGridRow AndAlso TypeOf CType(R.Tag, Infragistics.Win.UltraWinGrid.UltraGridRow).ListObject Is CExercise)
    End Function
    Private Shared Function Texts(ByVal R As DataGridViewRow) As String
        ' Joins the formatted values of the first four cells with "|", giving for example
        ' "Bench|3|10|repetitions".
        Return String.Join("|", R.Cells.Cast(Of DataGridViewCell).Take(4).Select(Function(C) Convert.ToString(C.FormattedValue)))
    End Function

    <Fact>
    Public Sub SettingsEditedByClickAndKeys()
        BenchFromPreviousProgram()
        FMain.PBNext.PerformClick()
        ' Rows are looked at only once Pump's condition, at least one grid row, holds.
        Pump(Function() CType(FMain.GRExercises, DataGridView).Rows.Count > 0)
        Dim G As DataGridView = FMain.GRExercises
        Assert.Equal("Bench|3|10|repetitions", Texts(Line(G)))
        ' Column 1 holds Sets, as the strings compared by Texts show.
        Click(G, 1, Line(G).Index)
        Type(G, "15")
        ' Tab ends the edit, and the DoEvents after it lets the value reach the bound CExercise.
        Key(G, Keys.Tab)
        Application.DoEvents()
        Dim Ex As CExercise = CType(Line(G).Tag, Infragistics.Win.UltraWinGrid.UltraGridRow).ListObject
        ' Sets is a Short, hence 15S.
        Assert.Equal(15S, Ex.Sets)
        Assert.Equal("Bench|15|10|repetitions", Texts(Line(G)))
        D.Drive.Enqueue(D.Safe(Sub(X As Form) CType(X, FmPyramids).PBOk.PerformClick()))
        ' Accepting the pyramid dialog gives the exercise pyramids, so its sets and repetitions
        ' cells then show PYR.
        FMain.PBPyramid.PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        Application.DoEvents()
        Assert.True(Ex.HasPyramids)
        Assert.Equal("Bench|PYR|PYR|repetitions", Texts(Line(G)))
        Assert.Empty(D.Said)
    End Sub

    <Fact>
    Public Sub ExerciseResultsSavedAndShownAgain()
        BenchGivenBefore()
        FMain.PBTasksRecordExercise.PerformClick()
        Dim N = FMain.TRRExercise.Nodes(0).Nodes(0).Nodes(0)
        Assert.Equal("A1ME12", N.Key)
        FMain.TRRExercise.ActiveNode = N
        ' Selecting the node loads its planned values into the results fields.
        N.Selected = True
        ' Sets left as shown (the planned 3): that is what is saved
        FMain.EnReps.Value = 8
        FMain.EnUse.Text = "90"
        ' Bench is the only exercise of the program, so saving its results completes data entry.
        FMain.PBSaveResults.PerformClick()
        Assert.Equal({"Data entry for this Exercise Program has been completed."}, D.Said)
        ' ASets is the planned 3 that was left in EnSets.
        Assert.Equal("3 8 90", String.Join(" ", DBTable("Select ASets, ARepetitions, AWeight from History_Detail where History_Key = 1").Rows(0).ItemArray))
        ' The node is fetched and selected again, so the fields show what was stored.
        N = FMain.TRRExercise.Nodes(0).Nodes(0).Nodes(0)
        FMain.TRRExercise.ActiveNode = N
        N.Selected = True
        Assert.Equal(3D, FMain.EnSets.Value)
        Assert.Equal(8D, FMain.EnReps.Value)
        Assert.Equal("90", FMain.EnUse.Text)
    End Sub

    ' Leaving the tab with results typed asks whether to save them, and Yes saves them.
    <Fact>
    Public Sub LeavingExerciseResultsAsksToSaveThem()
        BenchGivenBefore()
        FMain.PBTasksRecordExercise.PerformClick()
        Dim N = FMain.TRRExercise.Nodes(0).Nodes(0).Nodes(0)
        FMain.TRRExercise.ActiveNode = N
        N.Selected = True
        FMain.EnUse.Text = "90"
        ' Moving to another tab with EnUse changed raises the save question, and the stored
        ' AWeight shows the answer led to saving.
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(12)
        Assert.Equal({"Do you wish to save the Exercise Results before leaving this screen?"}, D.Said)
        Assert.Equal("90", CStr(DBTable("Select AWeight from History_Detail where History_Key = 1").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub StandardProtocolEdited()
        ' ProtocolId 1 is the Standard protocol already in the database.
        Dim F As New FmAddProtocol With {.ProtocolId = 1}
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                            Dim A As FmAddProtocol = X
                            Assert.Equal("Standard", A.EnName.Text)
                            Assert.True(A.RBAllTests.Checked)
                            ' The first test under the first group is moved across, so exactly one
                            ' TestProtocolTests row is expected.
                            A.TRTests.ActiveNode = A.TRTests.Nodes(0).Nodes(0)
                            A.PBRight.PerformClick()
                            A.EnDescription.Text = "Your results"
                            A.PBOk.PerformClick()
                        End Sub))
        F.ShowDialog()
        If D.Failed IsNot Nothing Then Throw D.Failed
        Assert.Empty(D.Said)
        Assert.Equal("Standard S Your results", String.Join(" ", DBTable("Select Description, ReportType, Description2 from TestProtocols where ProtocolId = 1").Rows(0).ItemArray))
        Assert.Equal(1, DBTable("Select TestId from TestProtocolTests where ProtocolId = 1").Rows.Count)
    End Sub

    <Fact>
    Public Sub ResultsGroupExpands()
        ' A blood pressure result with Value 120 and Value2 80. The expanded group row shows them
        ' together as "120/80".
        DBExecute("Insert into ClientTests (ClientId, TestId, TestCode, [Key], CreateDate, [Value], Value2, Goal, Goal2, TestDirectionUp, TestUnitsCode) Values (?, 53, 'E', 1, ?, 120, 80, 130, 85, False, -1)", FMain.Client.ClientId, Date.Today)
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(8)
        FMain.TBTests.SelectedTab = FMain.TBTests.Tabs(1)
        Dim G As DataGridView = FMain.GRTests
        Pump(Function() G.Rows.Count > 0)
        Assert.Equal(1, G.Rows.Count)
        ' Column -1 is the row header. The click lands 10 pixels in from its left edge at
        ' mid-height, which expands the group.
        Dim R As Rectangle = G.GetCellDisplayRectangle(-1, 0, False)
        Dim Lp As New IntPtr((R.X + 10) Or ((R.Y + R.Height \ 2) << 16))
        For Each Msg As Integer In {&H201, &H202}
            Dim Args() As Object = {Message.Create(G.Handle, Msg, New IntPtr(If(Msg = &H201, 1, 0)), Lp)}
            GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(G, Args)
        Next
        ' Expanding the group adds its detail rows below the single group row.
        Pump(Function() G.Rows.Count > 1)
        Assert.Contains("120/80", G.Rows.Cast(Of DataGridViewRow).Last.Cells.Cast(Of DataGridViewCell).Select(Function(C) Convert.ToString(C.Value)))
    End Sub

    <Fact>
    Public Sub CalculatorsComputeOnShippedDatabase()
        ' Holds each calculator's answer once the dialog action has read it.
        Dim Answer As String = ""
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                            Dim M As FmMETCalc = X
                            M.EnWeight.Text = "150"
                            M.CmWeightUnits.SelectedIndex = 0
                            M.CBActivity0.Checked = True
                            M.CmActivity0.SelectedItem = "Running, 6 mph"
                            M.EnTime0.Value = 30
                            M.CmTimeUnits0.SelectedIndex = 1
                            M.EnWeek0.Value = 1
                            M.PBCalculate.PerformClick()
                            Answer = M.LAnswer.Text
                            M.Close()
                        End Sub))
        FMain.ABMetCalc.PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        ' 10 METs x 3.5 x 68.04 kg / 200 x 30 minutes
        Assert.Equal("357.2 kcals", Answer)
        ' Finds the "General" submenu by its text; First throws if no item has that text.
        Dim General = CType(FMain.ABCalculators.DropDownItems.Cast(Of ToolStripItem).First(Function(I) I.Text = "General"), ToolStripMenuItem)
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                            Dim C As FmCalculator = X
                            ' The calculator's input fields are looked up by name among the
                            ' panel's controls.
                            Dim Area = C.GCalc.ClientArea.Controls
                            Area("EnField0").Text = "80"
                            CType(Area("CmUnits0"), ComboBox).Text = "kg"
                            Area("EnField1").Text = "180"
                            CType(Area("CmUnits1"), ComboBox).Text = "Centimeters"
                            C.RBMale.Checked = True
                            C.PBCalculate.PerformClick()
                            Answer = C.LAnswer.Text
                            C.Close()
                        End Sub))
        ' The comment's 61.42 kg is asserted in pounds: 61.42 × 2.2046 ≈ 135.41.
        General.DropDownItems.Cast(Of ToolStripItem).First(Function(I) I.Text = "Lean Body Mass").PerformClick()
        If D.Failed IsNot Nothing Then Throw D.Failed
        ' 0.407 x 80 kg + 0.267 x 180 cm - 19.2 = 61.42 kg
        Assert.Equal("135.41 lbs", Answer)
        ' Neither calculator may show a message.
        Assert.Empty(D.Said)
    End Sub
End Class
