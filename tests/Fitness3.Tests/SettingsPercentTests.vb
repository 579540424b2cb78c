' Settings: the pyramid's percent change, as saved before, steps up by one from the value shown.
Public Class SettingsPercentTests

    <Fact>
    Public Sub WeightPercentStepsUpFromTheSavedValue()
        Using Env As New TestEnv, D As New Dialogs
            StartWithClient(Env, D)
            SetReg("WPercent", "25")
            Dim S As New FmSet
            S.Show()
            S.EnWeightPercent.UpButton()
            Assert.True(S.SaveSettings())
            Assert.Equal("26", GetReg("WPercent", ""))
            S.Dispose()
            Finish()
        End Using
    End Sub

End Class
