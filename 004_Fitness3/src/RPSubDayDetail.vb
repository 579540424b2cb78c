''' <summary>
''' Sub-report of one day of a meal plan in detail: an RPSubMealDetail for each meal with food,
''' then the day's totals of the same columns, main nutrients or, with ReportType "M", minerals.
''' </summary>
Public Class RPSubDayDetail
    Public PlanDay As CDay
    Public ReportType As String = "D"
    Private Meals As New List(Of CMeal)
    Private Row As Integer = -1

    Private Sub RPSubDayDetail_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        If PlanDay Is Nothing Then Exit Sub
        For Each M As CMeal In PlanDay.Meals
            If M.Foods.Count > 0 Then Meals.Add(M)
        Next
    End Sub

    Private Sub RPSubDayDetail_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Row += 1
        eArgs.EOF = Row >= Meals.Count
    End Sub

    Private Sub ReportHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportHeader1.Format
        LDay.Text = If(PlanDay Is Nothing, "", "Day " & PlanDay.DayNumber)
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim R As New RPSubMealDetail
        If Row >= Meals.Count Then
            SubMeal.Report = Nothing
            Exit Sub
        End If
        R.Meal = Meals(Row)
        R.ReportType = ReportType
        SubMeal.Report = R
    End Sub

    Private Sub ReportFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportFooter1.Format
        Dim D As Integer = CInt(GetReg("NutrDecimals", "1"))
        If PlanDay Is Nothing Then Exit Sub
        If ReportType = "M" Then
            LDCalories.Text = Math.Round(PlanDay.Sugars, D).ToString
            LDFat.Text = Math.Round(PlanDay.Iron, D).ToString
            LDCarbs.Text = Math.Round(PlanDay.VitaminA, D).ToString
            LDProtein.Text = Math.Round(PlanDay.Zinc, D).ToString
            LDSatFat.Text = Math.Round(PlanDay.Calcium, D).ToString
            LDCholesterol.Text = Math.Round(PlanDay.Selenium, D).ToString
            LDFiber.Text = Math.Round(PlanDay.Magnesium, D).ToString
            LDSodium.Text = Math.Round(PlanDay.Potassium, D).ToString
        Else
            LDCalories.Text = Math.Round(PlanDay.Calories, D).ToString
            LDFat.Text = Math.Round(PlanDay.Fat, D).ToString
            LDCarbs.Text = Math.Round(PlanDay.Carbs, D).ToString
            LDProtein.Text = Math.Round(PlanDay.Protein, D).ToString
            LDSatFat.Text = Math.Round(PlanDay.SatFat, D).ToString
            LDCholesterol.Text = Math.Round(PlanDay.Cholesterol, D).ToString
            LDFiber.Text = Math.Round(PlanDay.Fiber, D).ToString
            LDSodium.Text = Math.Round(PlanDay.Sodium, D).ToString
        End If
    End Sub
End Class
