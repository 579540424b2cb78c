''' <summary>
''' Sub-report of RPNutPlan: one day of a meal plan. The caller sets PlanDay, and Nuts (the client's
''' targets, or Nothing without a client), before the report runs. Each Detail row is one food of a
''' meal that has food; a group header starts each meal, and the footer gives the day's totals.
''' </summary>
Public Class RPSubDay

    Public PlanDay As CDay = Nothing
    Public Nuts As CNuts = Nothing

    ''' <summary>
    ''' The day's foods, meal by meal, as (meal, food) pairs; Idx is the one the current row prints.
    ''' </summary>
    Private Rows As New List(Of KeyValuePair(Of CMeal, CFood))
    Private Idx As Integer = -1

    Private Sub RPSubDay_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        Fields.Add("MealTimeCode")
        If PlanDay Is Nothing Then Exit Sub
        For Each M As CMeal In PlanDay.Meals
            For Each F As CFood In M.Foods
                Rows.Add(New KeyValuePair(Of CMeal, CFood)(M, F))
            Next
        Next
    End Sub

    Private Sub RPSubDay_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Idx += 1
        If Idx < Rows.Count Then
            Fields("MealTimeCode").Value = Rows(Idx).Key.MealTimeCode
            eArgs.EOF = False
        Else
            ' A day with no food still formats the detail once, for the "none" row.
            eArgs.EOF = True
        End If
    End Sub

    Private Sub ReportHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportHeader1.Format
        If PlanDay Is Nothing Then
            LDay.Text = ""
        Else
            LDay.Text = "Day " & PlanDay.DayNumber.ToString
        End If
    End Sub

    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format
        If Idx >= Rows.Count Then
            GroupHeader1.Visible = False
            Exit Sub
        End If
        Dim M As CMeal = Rows(Idx).Key
        LMeal.Text = M.Description
        ' A meal's note prints under its name; without one the header shrinks to the name.
        If M.HasNotes() Then
            EnNotes.Text = "Note: " & M.GRNotes
            EnNotes.Visible = True
        Else
            EnNotes.Visible = False
        End If
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        If Idx >= Rows.Count Then
            EnAmount.Text = ""
            EnUnits.Text = ""
            EnName.Text = "No foods planned for this day."
            EnCalories.Text = ""
            Exit Sub
        End If
        Dim F As CFood = Rows(Idx).Value
        ' "+" marks a recipe. The grams setting applies only to plain foods, as in RPSubMealDetail.
        If GetReg("Grams", "False") = "True" And F.IsRecipe = False Then
            EnAmount.Text = F.GRAmount.ToString
            EnUnits.Text = "Grams"
        Else
            EnAmount.Text = NumtoFrac(F.Amount)
            EnUnits.Text = F.WeightDescription
        End If
        EnName.Text = IIf(F.IsRecipe, "+", "") & IIf(F.Common Is Nothing OrElse F.Common.Length = 0, F.Description, F.Common)
        EnCalories.Text = IIf(F.CaloriesFlag Or F.IsRecipe, Math.Round(F.Calories, 0).ToString & " kCal", "N/A")
    End Sub

    Private Sub ReportFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportFooter1.Format
        If PlanDay Is Nothing Then
            ReportFooter1.Visible = False
            Exit Sub
        End If
        ' With the client's targets a total outside its range is red, its target in brackets.
        LTCalories.Text = DayTotal(MainNuts.Calories, PlanDay.Calories, "kCal", LTCalories)
        LTFat.Text = DayTotal(MainNuts.Fat, PlanDay.Fat, "grams", LTFat)
        LTCarbs.Text = DayTotal(MainNuts.Carbs, PlanDay.Carbs, "grams", LTCarbs)
        LTProtein.Text = DayTotal(MainNuts.Protein, PlanDay.Protein, "grams", LTProtein)
    End Sub

    Private Function DayTotal(ByVal NutId As Short, ByVal Value As Double, ByVal Units As String, ByVal L As DataDynamics.ActiveReports.Label) As String
        Dim C As System.Drawing.Color = System.Drawing.Color.Black
        If Nuts Is Nothing OrElse Nuts.GetNut(NutId) Is Nothing Then
            DayTotal = Math.Round(Value, 0).ToString & " " & Units
        Else
            DayTotal = Nuts.GetString(NutId, C, Value, True, False)
        End If
        L.ForeColor = C
    End Function

End Class
