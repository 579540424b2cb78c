''' <summary>
''' The nutrients of the meal plan rptSettings.PlanId/PlanCode as daily averages against the
''' client's targets (NutParams): every nutrient (Type "N"), the excesses ("E") or the deficiencies
''' ("D", CNuts.Keep), the last two with the nutrient's explanation.
''' </summary>
Public Class RPNutDef
    Public rptSettings As CReport
    Private Plan As CPlan
    Private Nuts As CNuts
    Private Row As Integer = -1

    Private Sub RPNutDef_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim CId As Long = If(rptSettings.Client Is Nothing, 0, rptSettings.Client.ClientId)
        rptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
        Plan = New CPlan(rptSettings.PlanId, rptSettings.PlanCode, CId, True)
        Nuts = New CNuts(CId)
        If Plan.Count > 0 Then Plan.GetNuts(Nuts)
        If rptSettings.Client IsNot Nothing Then Nuts.PopulateMinMax(rptSettings.Client)
        Nuts.Keep(rptSettings.Type)
        Nuts.Sort()
        Select Case rptSettings.Type
            Case "E" : LTitle.Text = "Nutrient Excesses"
            Case "D" : LTitle.Text = "Nutrient Deficiencies"
            Case Else : LTitle.Text = "Nutrient Details"
        End Select
        LTitle.Text &= " for " & Plan.Description
    End Sub

    Private Sub RPNutDef_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Row += 1
        eArgs.EOF = Row > 0 And Row >= Nuts.Count
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnDate.Text = Format(Now, "short date")
        ' A Page of -1 numbers this report's own pages; otherwise the count runs on from the
        ' reports before it in a book.
        If rptSettings.Page = -1 Then
            EnPage.Text = PageNumber.ToString
        Else
            rptSettings.Page += 1
            EnPage.Text = rptSettings.Page.ToString
        End If
        ImLogo.Image = rptSettings.GetLogoImage()
        If rptSettings.Client IsNot Nothing Then
            EnClient.Text = rptSettings.Client.Name
            EnId.Text = rptSettings.Client.ClientPTId
        End If
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim N As CNut, D As Integer = CInt(GetReg("NutrDecimals", "1"))
        If Row >= Nuts.Count Then
            EnNutrient.Text = If(rptSettings.Type = "N", "No Nutrients Found", "None")
            EnExplanation.Visible = False
            Exit Sub
        End If
        N = Nuts.GetNutIdx(Row)
        EnNutrient.Text = N.Description
        EnAmount.Text = Math.Round(N.Value, D) & " " & N.Units
        EnTarget.Text = If(N.Min = 0 And N.Max = 0, "", Math.Round(N.Min, D) & " - " & Math.Round(N.Max, D))
        If N.Min <> 0 And N.Value < N.Min Then
            EnStatus.Text = "Below target"
        ElseIf N.Max <> 0 And N.Value > N.Max Then
            EnStatus.Text = "Above target"
        Else
            EnStatus.Text = ""
        End If
        EnExplanation.Text = If(rptSettings.Type = "N", "", N.GetExplanation())
        EnExplanation.Visible = EnExplanation.Text <> ""
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
