' FmEditExercise (Fitness › Exercises, Edit) on an exercise with a weight and a rest: the settings'
' boxes enable their fields, and a change asks to be saved.
Public Class EditExerciseTests
    Implements IDisposable
    ''' <summary>
    ''' Each test gets its own database folder; Settings stores it in the registry as the database
    ''' path and copies the placeholder files into it.
    ''' </summary>
    Private ReadOnly Env As New TestEnv
    ''' <summary>
    ''' Its timer answers the first-user dialog during Start and each FmEditExercise that Edit
    ''' opens.
    ''' </summary>
    Private ReadOnly D As New Dialogs

    Public Sub New()
        Licensed(0, 15, 17, 18)
        Settings(Env)
        D.Drive.Enqueue(NewUser("Pat Lee", "pat", "secret"))
        Start()
        ' Exercise 12 'E' has a zero weight at code 2, a rest of 30 at code 1, and zero hold and
        ' rate, so the tests expect weight and rest enabled on opening and hold and rate disabled.
        DBExecute("Insert into Exercise (Exercise_Counter, Exercise_Code, Exercise_Description, CommonName, Knee_Flag, Resisted_Flag, Module0) Values (12, 'E', 'Leg Press', 'Press', True, True, True)")
        DBExecute("Insert into Exercise_Text (Exercise_Counter, Exercise_Code, Language_Code, Sets, Repetitions, Repetition_Code, Times_Code, Weight, Weight_Code, Rest, Rest_Code, Hold, Hold_Code, Rate, Rate2, Rate_Code) Values (12, 'E', 0, 3, 10, 1, 1, 0, 2, 30, 1, 0, 0, 0, 0, 0)")
    End Sub

    ''' <summary>
    ''' Stops the dialog timer before Finish closes the main window and the database; Env is
    ''' disposed last.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        D.Dispose()
        Finish()
        Env.Dispose()
    End Sub

    ' Opens the exercise as FmExercise's Edit does; Act works the form (its failure is rethrown).
    Private Sub Edit(ByVal Act As Action(Of FmEditExercise))
        ' The drive sets this on failure and it is rethrown once ShowDialog returns, so an
        ' assertion inside Act fails the test.
        Dim Failed As Exception = Nothing
        D.Drive.Enqueue(Sub(X As Form)
                            Try
                                Act(CType(X, FmEditExercise))
                            Catch Ex As Exception
                                Failed = Ex
                                ' Disposing ends the modal loop, so ShowDialog returns instead of
                                ' waiting on a form nothing will close.
                                X.Dispose()
                            End Try
                        End Sub)
        Dim F As New FmEditExercise
        F.ExerciseCode = "E"
        F.ExerciseCounter = 12
        ' Blocks until Act closes the form; the drive was queued first because the timer picks it
        ' up while this call runs.
        F.ShowDialog()
        If Failed IsNot Nothing Then Throw Failed
    End Sub

    <Fact>
    Public Sub TheSettingsBoxesEnableTheirFields()
        Edit(Sub(E)
                 Assert.True(E.CmWeight.Enabled And E.EnUse.Enabled And E.EnRest.Enabled And E.CmRest.Enabled)
                 Assert.False(E.EnHold.Enabled Or E.CmHold.Enabled Or E.EnRate1.Enabled Or E.EnRate2.Enabled Or E.CmRate.Enabled)
                 E.CBRest.Checked = False
                 Assert.False(E.EnRest.Enabled Or E.CmRest.Enabled)
                 E.CBRest.Checked = True
                 E.CBHold.Checked = True
                 E.CBRate.Checked = True
                 Assert.True(E.EnHold.Enabled And E.CmHold.Enabled And E.EnRate1.Enabled And E.EnRate2.Enabled And E.CmRate.Enabled)
                 E.EnHold.Value = 20
                 E.CmHold.Text = "seconds"
                 E.EnRate1.Value = 2
                 E.EnRate2.Value = 4
                 E.CmRate.Text = "minutes"
                 E.PBOk.PerformClick()
             End Sub)
        Assert.Empty(D.Said)
        ' Seconds are saved as code 1 and minutes as code 2, giving sets 3, repetitions 10, weight
        ' code 2, rest 30 at 1, hold 20 at 1, and rate 2 to 4 at 2.
        Assert.Equal("3|10|2|30|1|20|1|2|4|2", String.Join("|", DBTable("Select Sets, Repetitions, Weight_Code, Rest, Rest_Code, Hold, Hold_Code, Rate, Rate2, Rate_Code from Exercise_Text").Rows(0).ItemArray))
    End Sub

    <Fact>
    Public Sub AChangedSettingIsOfferedForSavingOnCancel()
        ' The question is answered with its first button, so the changed sets of 4 are saved
        ' despite Cancel.
        Edit(Sub(E)
                 E.EnSets.Value = 4
                 E.PBCancel.PerformClick()
             End Sub)
        Assert.Equal({"The Exercise has been changed. Do you wish to save the changes before exiting?"}, D.Said)
        Assert.Equal(4, CInt(DBTable("Select Sets from Exercise_Text").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub AnUncheckedSettingIsClearedOnSave()
        Edit(Sub(E)
                 E.CBUse.Checked = False
                 E.CBRest.Checked = False
                 E.PBOk.PerformClick()
             End Sub)
        Assert.Empty(D.Said)
        ' The cleared boxes store zeros over the weight code 2 and the rest of 30 at code 1.
        Assert.Equal("0|0|0", String.Join("|", DBTable("Select Weight_Code, Rest, Rest_Code from Exercise_Text").Rows(0).ItemArray))
    End Sub
End Class
