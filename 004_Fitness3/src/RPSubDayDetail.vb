''' <summary>
''' Sub-report of RPNutPlanDetail: one day of a meal plan with the nutrients of every food. The
''' caller sets PlanDay and ReportType (D = main nutrients, M = micro nutrients) before the report
''' runs. Each Detail row is an RPSubMealDetail for one meal of the day that has food or a note; the
''' footer gives the day's totals in the same columns.
''' </summary>
Public Class RPSubDayDetail

    Public PlanDay As CDay = Nothing
    Public ReportType As String = "D" ' M = Micro, D = Detail

    Private Meals As New List(Of CMeal)
    Private Idx As Integer = -1

    Private Sub RPSubDayDetail_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        If PlanDay Is Nothing Then Exit Sub
        For Each M As CMeal In PlanDay.Meals
            If M.HasFood() Or M.HasNotes() Then Meals.Add(M)
        Next
    End Sub

    Private Sub RPSubDayDetail_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Idx += 1
        ' A day with no meals still formats the detail once, for the "none" row.
        eArgs.EOF = Idx >= Meals.Count
    End Sub

    Private Sub ReportHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportHeader1.Format
        LDay.Text = If(PlanDay Is Nothing, "", "Day " & PlanDay.DayNumber.ToString)
        ' The column captions follow the nutrients RPSubMealDetail prints for the report type.
        If ReportType = "M" Then
            LHCalories.Text = "Sugars"
            LHFat.Text = "Iron"
            LHCarbs.Text = "Vitamin A"
            LHProtein.Text = "Zinc"
            LHSatFat.Text = "Calcium"
            LHCholesterol.Text = "Selenium"
            LHFiber.Text = "Magnesium"
            LHSodium.Text = "Potassium"
        End If
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        If Idx >= Meals.Count Then
            SubMeal.Report = Nothing
            SubMeal.Visible = False
            LNone.Visible = True
            Exit Sub
        End If
        LNone.Visible = False
        ' Each meal gets its own sub-report instance.
        Dim sr As New RPSubMealDetail
        sr.Meal = Meals(Idx)
        sr.ReportType = ReportType
        SubMeal.Report = sr
    End Sub

    Private Sub ReportFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportFooter1.Format
        If PlanDay Is Nothing Then
            ReportFooter1.Visible = False
            Exit Sub
        End If
        Dim D As Integer = CInt(GetReg("NutrDecimals", "1"))
        ' The order here must match RPSubMealDetail, so each total sits under its own column.
        If ReportType = "M" Then
            LTCalories.Text = Math.Round(PlanDay.Sugars, D).ToString
            LTFat.Text = Math.Round(PlanDay.Iron, D).ToString
            LTCarbs.Text = Math.Round(PlanDay.VitaminA, D).ToString
            LTProtein.Text = Math.Round(PlanDay.Zinc, D).ToString
            LTSatFat.Text = Math.Round(PlanDay.Calcium, D).ToString
            LTCholesterol.Text = Math.Round(PlanDay.Selenium, D).ToString
            LTFiber.Text = Math.Round(PlanDay.Magnesium, D).ToString
            LTSodium.Text = Math.Round(PlanDay.Potassium, D).ToString
        Else
            LTCalories.Text = Math.Round(PlanDay.Calories, D).ToString
            LTFat.Text = Math.Round(PlanDay.Fat, D).ToString
            LTCarbs.Text = Math.Round(PlanDay.Carbs, D).ToString
            LTProtein.Text = Math.Round(PlanDay.Protein, D).ToString
            LTSatFat.Text = Math.Round(PlanDay.SatFat, D).ToString
            LTCholesterol.Text = Math.Round(PlanDay.Cholesterol, D).ToString
            LTFiber.Text = Math.Round(PlanDay.Fiber, D).ToString
            LTSodium.Text = Math.Round(PlanDay.Sodium, D).ToString
        End If
    End Sub

End Class
