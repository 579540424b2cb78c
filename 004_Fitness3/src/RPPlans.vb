''' <summary>
''' The meal plan templates (ClientId 0) of the modules the copy has, by name, with their days and
''' average calories a day.
''' </summary>
Public Class RPPlans
    Public rptSettings As CReport
    Private Plans As New List(Of DataRow)
    Private Row As Integer = -1

    Private Sub RPPlans_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim Modules() As String = Security.GetMealModulesList.Replace(" ", "").Split(","c)
        rptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
        For Each R As DataRow In DBTable("Select PlanId, PlanCode, Description, Source, ModuleCode from Plan where ClientId = 0 order by Description").Rows
            If Modules.Contains(Val(R("ModuleCode") & "").ToString) Then Plans.Add(R)
        Next
    End Sub

    Private Sub RPPlans_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Row += 1
        eArgs.EOF = Row > 0 And Row >= Plans.Count
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnPage.Text = PageNumber.ToString
        EnDate.Text = Format(Now, "short date")
        ImLogo.Image = rptSettings.GetLogoImage()
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim P As CPlan
        If Row >= Plans.Count Then
            EnName.Text = "No Meal Plans Found"
            Exit Sub
        End If
        P = New CPlan(Plans(Row)("PlanId"), Plans(Row)("PlanCode"), 0, True)
        EnName.Text = Plans(Row)("Description") & ""
        EnSource.Text = Plans(Row)("Source") & ""
        EnDays.Text = P.Count.ToString
        EnCalories.Text = If(P.Count > 0, Math.Round(P.Calories).ToString, "")
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
