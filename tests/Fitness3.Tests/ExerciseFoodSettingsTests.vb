' Jobs of the parts 004 lacked: a food added through FmAddFood, the settings FmSet saves, the
' client's exercise tree and program, the physiologic-age chart, an exercise loaded for editing.
Public Class ExerciseFoodSettingsTests
    Inherits ClientTest

    ' A private field of the main window.
    Private Shared Function Field(ByVal Name As String) As Object
        ' GetField returns Nothing for an unknown name, which makes GetValue throw; the tests read
        ' Exercises and DTPhysio this way.
        Return GetType(FmMain).GetField(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(FMain)
    End Function

    Private Shared Sub BenchPress()
        ' Exercise 12 'E' has a weight of 100 at code 1 and a rest of 30 at code 1, plus one
        ' picture row; two tests insert it.
        DBExecute("Insert into Exercise (Exercise_Counter, Exercise_Code, Exercise_Description, CommonName, Pectoral_Flag, Stretch_Flag, Module0) Values (12, 'E', 'Bench Press', 'Bench', True, False, True)")
        DBExecute("Insert into Exercise_Text (Exercise_Counter, Exercise_Code, Language_Code, Sets, Repetitions, Repetition_Code, Times_Code, Weight, Weight_Code, Rest, Rest_Code, Hold, Hold_Code, Rate, Rate2, Rate_Code) Values (12, 'E', 0, 3, 10, 1, 1, '100', 1, 30, 1, 0, 0, 0, 0, 0)")
        DBExecute("Insert into Picture (Exercise_Counter, Exercise_Code, Picture_Seq, Picture, Alignment) Values (12, 'E', 0, 'Blank', 'S')")
    End Sub

    <Fact>
    Public Sub FoodAddedAndReadBack()
        Dim F As New FmAddFood
        ' Safe disposes the dialog on a failure and keeps it in D.Failed, which is rethrown after
        ' ShowDialog.
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                            Dim A As FmAddFood = X
                            A.EnName.Text = "Oat bar"
                            A.CmCategory.SelectedIndex = 0
                            ' This is queued before PBAddUnit is clicked, because the click opens
                            ' FmInput modally and the timer hands that window the next drive.
                            D.Drive.Enqueue(Sub(I As Form)
                                                Dim U As FmInput = I
                                                U.EnVal1.Text = "1"
                                                ' The unit is 1 bar of 50 grams, so the 200 calories
                                                ' below count for 50 grams.
                                                U.EnVal2.Text = "bar"
                                                U.EnVal3.Text = "50"
                                                U.PBOk.PerformClick()
                                            End Sub)
                            A.PBAddUnit.PerformClick()
                            A.CmWeight.SelectedIndex = 0
                            A.EnWeight.Value = 1
                            A.GRAmount.ActiveRow = A.GRAmount.Rows(0)
                            A.EnCalorie.Value = 200
                            A.PBOk.PerformClick()
                        End Sub))
        F.ShowDialog()
        If D.Failed IsNot Nothing Then Throw D.Failed
        Assert.Empty(D.Said)
        ' Exactly one food row is expected: a user food, code 'U', whose first category is stored
        ' as group 100.
        Dim R As DataTable = DBTable("Select FoodId, FoodCode, Description, GroupId, DefaultWeightId, DefaultWeightAmt from Food")
        Assert.Equal(1, R.Rows.Count)
        Assert.Equal("U", R.Rows(0)("FoodCode"))
        Assert.Equal("Oat bar", R.Rows(0)("Description"))
        Assert.Equal(100, CInt(R.Rows(0)("GroupId")))
        ' 200 for the 50 gram unit is stored per 100 grams
        Assert.Equal(400.0, CDbl(DBTable("Select [Value] from FoodNutDef where NutId = 208").Rows(0)(0)))
        ' Reopening by id and code 'U' checks that the form loads the saved food again.
        Dim E As New FmAddFood
        E.FoodId = R.Rows(0)("FoodId")
        E.FoodCode = "U"
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                            Dim A As FmAddFood = X
                            Assert.Equal("Oat bar", A.EnName.Text)
                            Assert.Equal("bar", CType(A.CmWeight.SelectedItem, CWeight).Description)
                            A.GRAmount.ActiveRow = A.GRAmount.Rows(0)
                            ' The stored 400 per 100 grams shows again as 200 for the 50 gram bar,
                            ' since 400 × 50 / 100 = 200.
                            Assert.Equal(200D, A.EnCalorie.Value)
                            A.PBCancel.PerformClick()
                        End Sub))
        E.ShowDialog()
        If D.Failed IsNot Nothing Then Throw D.Failed
        ' Cancel without a change asks nothing.
        Assert.Empty(D.Said)
    End Sub

    ' FmSet's Load stops at the database's empty network code (CSecurity.DecryptNetwork), so the
    ' settings are put on the form and saved as its OK does, then read back as the program reads them.
    <Fact>
    Public Sub SettingsSaved()
        Dim S As New FmSet
        ' 30 + 50 + 25 = 105, so the first save is refused.
        S.EnFat.Text = "30" : S.EnCarbs.Text = "50" : S.EnProtein.Text = "25"
        S.EnFacility.Text = "North Gym"
        S.RBWConstant.Checked = True
        S.CBMetric.Checked = True
        S.EnDecimals.Value = 2
        Assert.False(S.SaveSettings())
        Assert.Equal({"The Fat, Carbohydrate and Protein percentages must add up to 100."}, D.Said)
        ' Facility is still unwritten, so a refused save stores none of the settings.
        Assert.Equal("", GetReg("Facility", ""))
        ' 30 + 50 + 20 = 100, so the second save goes through.
        S.EnProtein.Text = "20"
        Assert.True(S.SaveSettings())
        Assert.Equal("North Gym", GetReg("Facility", ""))
        Assert.Equal("30", GetReg("Fat", ""))
        Assert.Equal("C", GetReg("WAction", ""))
        Assert.Equal("True", GetReg("Metric", ""))
        Assert.Equal("2", GetReg("NutrDecimals", ""))
        ' The form was never shown, so no close disposes it.
        S.Dispose()
    End Sub

    <Fact>
    Public Sub ExerciseTreeAndProgram()
        BenchPress()
        ' History dated 2024-03-04 holds exercise 12 in program 'M', and goal 1 lists the same
        ' exercise for the client.
        DBExecute("Insert into History (History_Key, ClientId, [Date]) Values (1, ?, ?)", FMain.Client.ClientId, New Date(2024, 3, 4))
        DBExecute("Insert into History_Detail (History_Key, Program, ProgramOrder, Exercise_Counter, Exercise_Code, Sets, Repetitions) Values (1, 'M', 1, 12, 'E', 3, 10)")
        DBExecute("Update History_Detail set Repetition_Units = 'repetitions', Times_Units = 'times a day', Weight = '100', Weight_Units = 'lbs', Hold = 0, Hold_Units = '', Rest = 30, Rest_Units = 'seconds', Rate = 0, Rate2 = 0, Rate_Units = '', ASets = 0, ARepetitions = 0, AWeight = '0', AHold = 0, ARest = 0, ARate = 0, ARate2 = 0")
        DBExecute("Insert into Goals (GoalId, GoalCode, Description) Values (1, 'E', 'Build strength')")
        DBExecute("Insert into ClientGoals (ClientId, GoalId, GoalCode, Status) Values (?, 1, 'E', 'S')", FMain.Client.ClientId)
        DBExecute("Insert into ExerciseGroups (GoalId, GoalCode, Exercise_Counter, Exercise_Code, ExerciseOrder) Values (1, 'E', 12, 'E', 1)")
        ' Selects whichever tab shows PBSelectWorkout, without depending on its index.
        For Each T In FMain.TBMain.Tabs
            FMain.TBMain.SelectedTab = T
            If FMain.PBSelectWorkout.Visible Then Exit For
        Next
        ' Index 1 lists the client's history as date, then "Workout", then the exercise's common
        ' name; index 0, used below, lists goal, then exercise.
        FMain.CMSearch.SelectedIndex = 1
        Dim Day = FMain.TRExercise.Nodes(0)
        Assert.True(IsDate(Day.Text))
        Assert.Equal("Workout", Day.Nodes(0).Text)
        Dim Ex = Day.Nodes(0).Nodes(0)
        Assert.Equal("Bench", Ex.Text)
        FMain.TRExercise.ActiveNode = Ex
        FMain.PBSelectWorkout.PerformClick()
        ' The node key joins the exercise code and counter, here 'E' and 12.
        Assert.Equal("E12", FMain.TRWorkout.Nodes(0).Key)
        Assert.Equal(1, CType(Field("Exercises"), CExercises).Count)
        ' the whole day copies into the program; the one already there is kept once
        FMain.TRExercise.ActiveNode = Day
        FMain.PBSelectWarmUp.PerformClick()
        Assert.Equal(1, FMain.TRWorkout.Nodes.Count)
        FMain.CMSearch.SelectedIndex = 0
        Assert.Equal("Build strength", FMain.TRExercise.Nodes(0).Text)
        Assert.Equal("Bench", FMain.TRExercise.Nodes(0).Nodes(0).Text)
        FMain.TRExercise.ActiveNode = FMain.TRExercise.Nodes(0).Nodes(0)
        ' A single exercise from the goal view lands in the warm-up list.
        FMain.PBSelectWarmUp.PerformClick()
        Assert.Equal(1, FMain.TRWarmUp.Nodes.Count)
        Assert.Empty(D.Said)
    End Sub

    <Fact>
    Public Sub PhysiologicAgeChart()
        DBExecute("Insert into TestProtocolTests (ProtocolId, TestId, TestCode, TestOrder) Values (1, 2, 'E', 1)")
        ' Male norms at the 50th percentile are 200, 180 and 160 for ages 20–29, 30–39 and 40–49.
        DBExecute("Insert into TestNorms (TestId, TestCode, StartAge, EndAge, Percent, MaleValue, FemaleValue) Values (2, 'E', 20, 29, 50, 200, 180), (2, 'E', 30, 39, 50, 180, 160), (2, 'E', 40, 49, 50, 160, 140)")
        FMain.GetClientPhysioCharts()
        ' Without a result for the protocol's test, the table stays empty.
        Assert.Equal(0, CType(Field("DTPhysio"), DataTable).Rows.Count)
        ' The result is 170 with a falling direction for the male client; it lies between the 180
        ' norm for 30–39 and the 160 norm for 40–49, and the test expects age 35.
        DBExecute("Insert into ClientTests (ClientId, TestId, TestCode, [Key], CreateDate, [Value], TestDirectionUp, TestUnitsCode) Values (?, 2, 'E', 0, ?, 170, False, -1)", FMain.Client.ClientId, Date.Today)
        FMain.GetClientPhysioCharts()
        Dim T As DataTable = Field("DTPhysio")
        Assert.Equal(1, T.Rows.Count)
        Assert.Equal(35.0, CDbl(T.Rows(0)("Physiologic Age")))
        ' The actual age comes from the 1980-05-06 birth date that NewClient entered.
        Assert.Equal(CDbl(Age(New Date(1980, 5, 6))), CDbl(T.Rows(0)("Actual Age")))
    End Sub

    <Fact>
    Public Sub ExerciseLoadedForEditing()
        BenchPress()
        Dim F As New FmEditExercise
        F.ExerciseCounter = 12
        F.ExerciseCode = "E"
        ' Each loaded field is checked against the rows BenchPress inserted; Repetition_Code 1 and
        ' Rest_Code 1 show as repetitions and seconds.
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                            Dim E As FmEditExercise = X
                            Assert.Equal("E12", E.LExerciseNumber.Text)
                            Assert.Equal("Bench Press", E.EnName.Text)
                            Assert.True(E._CBCrit_10.Checked)
                            Assert.False(E._CBType_0.Checked)
                            Assert.Equal(3D, E.EnSets.Value)
                            Assert.Equal("repetitions", E.CmRepetitions.Text)
                            Assert.True(E.CBRest.Checked)
                            Assert.Equal("seconds", E.CmRest.Text)
                            ' Cancel on an unchanged exercise closes without a question, as the
                            ' empty Said confirms.
                            E.PBCancel.PerformClick()
                        End Sub))
        F.ShowDialog()
        If D.Failed IsNot Nothing Then Throw D.Failed
        Assert.Empty(D.Said)
    End Sub
End Class
