' Jobs of the fitness tabs as a user works them (Tests, Test Results, Goals, Medical, exercises).
Public Class FitnessJobTests
    Inherits ClientTest

    ' The blood pressure chart of Test Results › Charts names its lines Systolic (Value) and
    ' Diastolic (Value2); the date column before them labels the points.
    <Fact>
    Public Sub TheBloodPressureChartNamesItsLines()
        DBExecute("Insert into ClientTests (ClientId, TestId, TestCode, [Key], CreateDate, [Value], Value2, TestUnitsCode) Values (?, 53, 'E', 0, ?, 120, 80, -1)", FMain.Client.ClientId, Date.Today)
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(8)
        Application.DoEvents()
        Dim Ch As Infragistics.Win.UltraWinChart.UltraChart = FMain.CHNorms.Controls.OfType(Of Infragistics.Win.UltraWinChart.UltraChart).First(Function(C) C.TitleTop.Text = "Blood Pressure")
        Dim T As Object = Ch.GetType.GetMethod("ReadTable", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ch, Nothing)
        Assert.Equal({"Systolic", "Diastolic"}, CType(T.ColumnLabels, List(Of String)).ToArray)
    End Sub
End Class
