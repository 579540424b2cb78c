' Settings: the pyramid's percent change, as saved before, steps up by one from the value shown.
Public Class SettingsPercentTests
    Inherits ClientTest

    <Fact>
    Public Sub WeightPercentStepsUpFromTheSavedValue()
        SetReg("WPercent", "25")
        Dim S As New FmSet
        S.Show()
        S.EnWeightPercent.UpButton()
        Assert.True(S.SaveSettings())
        Assert.Equal("26", GetReg("WPercent", ""))
        S.Dispose()
    End Sub

End Class
