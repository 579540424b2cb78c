''' <summary>
''' The list of template meal plans (ClientId 0) of the meal modules the user may see, as FmPlanList
''' lists them: name, source, number of days and explanation. CReport sets rptSettings.
''' </summary>
Public Class RPPlans

    Public rptSettings As CReport
    Private DsPlans As DataTable
    Private Idx As Integer = -1

    Private Sub RPPlans_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        rptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub

    Private Sub RPPlans_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        If DsPlans Is Nothing Then
            ' One ? for each module in the list, then the module numbers as its values.
            Dim Values As New List(Of Object)
            Values.Add(0)
            For Each M As String In Security.GetMealModulesList.Split(","c)
                Values.Add(CInt(M.Trim))
            Next
            Dim SQL As String = "Select Description, Source, Explanation, (Select Max(Day) from PlanFood where "
            SQL &= "PlanFood.PlanId = Plan.PlanId and PlanFood.PlanCode = Plan.PlanCode and PlanFood.ClientId = Plan.ClientId) as Days "
            SQL &= "from Plan where ClientId = ? and ModuleCode in (" & String.Join(", ", Enumerable.Repeat("?", Values.Count - 1)) & ") "
            SQL &= "order by Description"
            DsPlans = DBTable(SQL, Values.ToArray)
        End If
        Idx += 1
        ' With no plan the detail still formats once, for the "none" row.
        eArgs.EOF = Idx >= DsPlans.Rows.Count
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnPage.Text = PageNumber.ToString
        EnDate.Text = Format(Now, "short date")
        ImLogo.Image = rptSettings.GetLogoImage
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        If Idx >= DsPlans.Rows.Count Then
            EnName.Text = "No Meal Plans Found"
            EnSource.Text = ""
            EnDays.Text = ""
            EnExplanation.Visible = False
            Exit Sub
        End If
        Dim R As DataRow = DsPlans.Rows(Idx)
        EnName.Text = R("Description") & ""
        EnSource.Text = R("Source") & ""
        EnDays.Text = IIf(IsDBNull(R("Days")), "0", R("Days").ToString)
        EnExplanation.Text = R("Explanation") & ""
        EnExplanation.Visible = EnExplanation.Text.Length > 0
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub

End Class
