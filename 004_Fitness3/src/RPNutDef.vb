''' <summary>
''' A meal plan's nutrients against the client's targets, as a daily average over the plan's days.
''' CReport sets rptSettings, whose Type picks the list: N every nutrient, E the excesses (above the
''' target range), D the deficiencies (below it). Targets come from the client's NutParams, or the
''' defaults for the client's age and gender; without a client there are none, so E and D list
''' nothing.
''' </summary>
Public Class RPNutDef

    Public rptSettings As CReport
    Private Plan As CPlan
    Private Nuts As CNuts
    Private Idx As Integer = -1

    Private Sub RPNutDef_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        rptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub

    Private Sub RPNutDef_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' The first call loads the plan and its nutrients; each call then moves on one nutrient.
        If Plan Is Nothing Then
            If rptSettings.Client Is Nothing Then
                Plan = New CPlan(rptSettings.PlanId, rptSettings.PlanCode, 0, True)
                Nuts = New CNuts(0)
            Else
                Plan = New CPlan(rptSettings.PlanId, rptSettings.PlanCode, rptSettings.Client.ClientId, True)
                Nuts = New CNuts(rptSettings.Client.ClientId)
            End If
            ' Each day adds its share (divided by the number of days), giving the daily average.
            Plan.GetNuts(Nuts)
            If Not rptSettings.Client Is Nothing Then Nuts.PopulateMinMax(rptSettings.Client)
            Nuts.Keep(rptSettings.Type)
            Nuts.Sort()
        End If
        Idx += 1
        ' With no nutrient the detail still formats once, for the "none" row.
        eArgs.EOF = Idx >= Nuts.Count
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnDate.Text = Format(Date.Now, "short date")

        ' A Page of -1 uses this report's own page number; any other value is a running count
        ' that goes up by one each time the header prints.
        If rptSettings.Page = -1 Then
            EnPage.Text = Me.PageNumber.ToString
        Else
            rptSettings.Page += CShort(1)
            EnPage.Text = rptSettings.Page.ToString
        End If

        Select Case rptSettings.Type
            Case "E"
                LTitle.Text = "Nutrient Excesses for " & Plan.Description
            Case "D"
                LTitle.Text = "Nutrient Deficiencies for " & Plan.Description
            Case Else
                LTitle.Text = "Nutrient Details for " & Plan.Description
        End Select
        If Not rptSettings.Client Is Nothing Then LTitle.Text = LTitle.Text & " For " & rptSettings.Client.Name

        ImLogo.Image = rptSettings.GetLogoImage
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        If Idx >= Nuts.Count Then
            Select Case rptSettings.Type
                Case "E"
                    EnName.Text = "No nutrient is above its target range."
                Case "D"
                    EnName.Text = "No nutrient is below its target range."
                Case Else
                    EnName.Text = "No nutrients found for this plan."
            End Select
            EnAmount.Text = ""
            EnTarget.Text = ""
            EnExplanation.Visible = False
            Exit Sub
        End If

        Dim Nut As CNut = Nuts.GetNutIdx(CShort(Idx))
        EnName.Text = Nut.Description
        EnAmount.Text = Nut.GRAmount.ToString & " " & Nut.Units
        ' A bound of 0 counts as no bound, as in CNuts.Keep.
        If Nut.Min = 0 And Nut.Max = 0 Then
            EnTarget.Text = ""
        ElseIf Nut.Max = 0 Then
            EnTarget.Text = "at least " & Math.Round(Nut.Min, 1).ToString & " " & Nut.Units
        ElseIf Nut.Min = 0 Then
            EnTarget.Text = "at most " & Math.Round(Nut.Max, 1).ToString & " " & Nut.Units
        Else
            EnTarget.Text = Math.Round(Nut.Min, 1).ToString & " - " & Math.Round(Nut.Max, 1).ToString & " " & Nut.Units
        End If
        ' Outside its range the amount is red.
        If (Nut.Min <> 0 And Nut.Value < Nut.Min) Or (Nut.Max <> 0 And Nut.Value > Nut.Max) Then
            EnAmount.ForeColor = System.Drawing.Color.Red
        Else
            EnAmount.ForeColor = System.Drawing.Color.Black
        End If
        ' Excesses and deficiencies explain each nutrient listed.
        If rptSettings.Type = "E" Or rptSettings.Type = "D" Then
            EnExplanation.Text = Nut.GetExplanation()
            EnExplanation.Visible = EnExplanation.Text.Length > 0
        Else
            EnExplanation.Visible = False
        End If
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub

End Class
