''' <summary>
''' The recipes (Meal) by name, with what each makes and its servings.
''' </summary>
Public Class RPRecipes
    Public rptSettings As CReport
    Private Recipes As DataTable = Nothing
    Private Row As Integer = -1

    Private Sub RPRecipes_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        rptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub

    Private Sub RPRecipes_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        If Recipes Is Nothing Then Recipes = DBTable("Select Description, Amount, WeightUnits, Serving, ServingUnits from Meal order by Description")
        Row += 1
        eArgs.EOF = Row > 0 And Row >= Recipes.Rows.Count
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnPage.Text = PageNumber.ToString
        EnDate.Text = Format(Now, "short date")
        ImLogo.Image = rptSettings.GetLogoImage()
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim R As DataRow
        If Row >= Recipes.Rows.Count Then
            EnName.Text = "No Recipes Found"
            Exit Sub
        End If
        R = Recipes.Rows(Row)
        EnName.Text = R("Description") & ""
        EnMakes.Text = R("Amount") & " " & R("WeightUnits")
        EnServings.Text = R("Serving") & ""
        EnServing.Text = R("ServingUnits") & ""
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
