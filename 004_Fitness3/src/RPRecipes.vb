''' <summary>
''' The list of recipes (Meal rows) as FmDishList lists them: name, what the recipe makes, how many
''' servings and the size of one. CReport sets rptSettings.
''' </summary>
Public Class RPRecipes

    Public rptSettings As CReport
    Private DsRecipes As DataTable
    Private Idx As Integer = -1

    Private Sub RPRecipes_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        rptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub

    Private Sub RPRecipes_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        If DsRecipes Is Nothing Then
            DsRecipes = DBTable("Select Description, Amount, WeightUnits, Serving, ServingUnits from Meal order by Description")
        End If
        Idx += 1
        ' With no recipe the detail still formats once, for the "none" row.
        eArgs.EOF = Idx >= DsRecipes.Rows.Count
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnPage.Text = PageNumber.ToString
        EnDate.Text = Format(Now, "short date")
        ImLogo.Image = rptSettings.GetLogoImage
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        If Idx >= DsRecipes.Rows.Count Then
            EnName.Text = "No Recipes Found"
            EnMakes.Text = ""
            EnServings.Text = ""
            EnServing.Text = ""
            Exit Sub
        End If
        Dim R As DataRow = DsRecipes.Rows(Idx)
        EnName.Text = R("Description") & ""
        EnMakes.Text = IIf(IsDBNull(R("Amount")), "", NumtoFrac(Val(R("Amount") & "")) & " " & R("WeightUnits"))
        EnServings.Text = R("Serving") & ""
        EnServing.Text = R("ServingUnits") & ""
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub

End Class
