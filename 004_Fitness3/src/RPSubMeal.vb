''' <summary>
''' Sub-report of RPNutEntree: the ingredients of one recipe. The caller sets Meal (the recipe as a
''' CFood) before the report runs; each Detail row is one entry of Meal.Foods.
''' </summary>
Public Class RPSubMeal

    Public Meal As CFood = Nothing
    ''' <summary>
    ''' Index of the ingredient the current Detail row prints; -1 before the first fetch.
    ''' </summary>
    Private i As Integer = -1

    Private Sub RPSubMeal_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        i += 1
        ' A recipe with no ingredients still formats the detail once, for the "none" row.
        eArgs.EOF = Meal Is Nothing OrElse i >= Meal.Foods.Count
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        If Meal Is Nothing OrElse i >= Meal.Foods.Count Then
            EnAmount.Text = ""
            EnUnits.Text = ""
            EnName.Text = "No Ingredients"
            Exit Sub
        End If
        Dim F As CFood = Meal.Foods(i)
        EnAmount.Text = NumtoFrac(F.Amount)
        EnUnits.Text = F.WeightDescription
        ' The common name is used whenever it is not empty.
        EnName.Text = IIf(F.Common Is Nothing OrElse F.Common.Length = 0, F.Description, F.Common)
    End Sub

End Class
