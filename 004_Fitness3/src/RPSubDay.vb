''' <summary>
''' Sub-report of one day of a meal plan: each meal with food, its foods, and the day's totals,
''' red where they miss the client's targets (Nuts, Nothing without a client).
''' </summary>
Public Class RPSubDay
    Public PlanDay As CDay
    Public Nuts As CNuts = Nothing
    Private Meals As New List(Of CMeal)
    Private Row As Integer = -1

    Private Sub RPSubDay_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        If Nuts Is Nothing Then Nuts = New CNuts
        If PlanDay Is Nothing Then Exit Sub
        For Each M As CMeal In PlanDay.Meals
            If M.Foods.Count > 0 Then Meals.Add(M)
        Next
    End Sub

    Private Sub RPSubDay_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Row += 1
        eArgs.EOF = Row >= Meals.Count
    End Sub

    Private Sub ReportHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportHeader1.Format
        LDay.Text = If(PlanDay Is Nothing, "", "Day " & PlanDay.DayNumber)
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim M As CMeal, S As String = ""
        If Row >= Meals.Count Then
            LMeal.Text = ""
            EnFoods.Text = "No Foods"
            Exit Sub
        End If
        M = Meals(Row)
        LMeal.Text = MealName(M.MealTimeCode)
        For Each F As CFood In M.Foods
            S &= If(S = "", "", vbCrLf) & NumtoFrac(F.Amount) & " " & F.WeightDescription & " " & If(F.IsRecipe, "+", "") & If(F.Common.Length = 0, F.Description, F.Common)
        Next
        EnFoods.Text = S
    End Sub

    ''' <summary>
    ''' The printed name of a meal code (as RPSubMealDetail prints them).
    ''' </summary>
    Friend Shared Function MealName(ByVal MealTimeCode As String) As String
        Select Case MealTimeCode
            Case "B" : Return "Breakfast:"
            Case "L" : Return "Lunch:"
            Case "D" : Return "Dinner:"
            Case Else : Return "Snack:"
        End Select
    End Function

    Private Sub ReportFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportFooter1.Format
        If PlanDay Is Nothing Then Exit Sub
        Total(EnCalories, 208, PlanDay.Calories)
        Total(EnFat, 204, PlanDay.Fat)
        Total(EnCarbs, 205, PlanDay.Carbs)
        Total(EnProtein, 203, PlanDay.Protein)
        Total(EnSatFat, 606, PlanDay.SatFat)
        Total(EnCholesterol, 601, PlanDay.Cholesterol)
        Total(EnFiber, 291, PlanDay.Fiber)
        Total(EnSodium, 307, PlanDay.Sodium)
    End Sub

    Private Sub Total(ByVal En As DataDynamics.ActiveReports.TextBox, ByVal NutId As Short, ByVal Value As Double)
        Dim C As Color
        En.Text = Nuts.GetString(NutId, C, Value)
        En.ForeColor = C
    End Sub
End Class
