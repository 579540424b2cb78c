''' <summary>
''' Sub-report listing the ingredients of the recipe Meal (Meal.Foods): amount as a fraction, unit
''' and the common name, else the name.
''' </summary>
Public Class RPSubMeal
    Public Meal As CFood
    Private Row As Integer = -1

    Private Sub RPSubMeal_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Row += 1
        eArgs.EOF = Meal Is Nothing OrElse Row >= Meal.Foods.Count
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim F As CFood
        If Meal Is Nothing OrElse Row >= Meal.Foods.Count Then
            EnName.Text = "No Ingredients"
            Exit Sub
        End If
        F = Meal.Foods(Row)
        EnAmount.Text = NumtoFrac(F.Amount)
        EnUnits.Text = F.WeightDescription
        EnName.Text = If(F.Common.Length = 0, F.Description, F.Common)
    End Sub
End Class
