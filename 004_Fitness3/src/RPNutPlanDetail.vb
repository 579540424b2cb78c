' Prints a landscape report with one detail row per day of a plan, each row holding an
' RPSubDayDetail subreport for that day. FetchData loads the CPlan on its first call and advances
' DayCounter on later calls, and Detail1_Format reads DayCounter to pick the day, so the two must
' stay in step. The page header and footer fill the date, page, title, logo and footer labels from
' rptSettings, which must be set before the report runs.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.Drawing.Printing
Imports DataDynamics.ActiveReports.Toc

Public Class RPNutPlanDetail
  Public rptSettings As CReport
  Dim Plan As CPlan
  Dim DayCounter As Short = 0
  Private Sub RPNutPlanDetail_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
    ' Landscape
    Me.PageSettings.Orientation = PageOrientation.Landscape

    ' Get Margins from header/footer object
    rptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings)
    Exit Sub

  End Sub
  ''' <summary>
  ''' Called once per detail row. The first call only loads the plan, so the counter stays 0 and day
  ''' 1 is printed. For example, a 3-day plan prints rows for counters 0, 1 and 2 and ends on the
  ''' fourth call, while a 0-day plan prints no rows.
  ''' </summary>
  Private Sub RPNutPlanDetail_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData

    ' Is this the first record ?
    If Plan Is Nothing Then
      If rptSettings.Client Is Nothing Then
        ' Without a client, 0 is passed as the client id.
        Plan = New CPlan(rptSettings.PlanId, rptSettings.PlanCode, 0, True)
      Else
        Plan = New CPlan(rptSettings.PlanId, rptSettings.PlanCode, rptSettings.Client.ClientId, True)
      End If
    Else
      DayCounter += 1
    End If
    If Plan.Days = DayCounter Then
      eArgs.EOF = True
    Else
      eArgs.EOF = False
    End If
  End Sub
  Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format

    ' Enter the date

    EnDate.Text = Format(Date.Now, "short date")

    'Enter the Page

    If rptSettings.Page = -1 Then
      EnPage.Text = Me.PageNumber.ToString
    Else
      rptSettings.Page += 1
      EnPage.Text = rptSettings.Page.ToString
    End If

    ' Enter the Client for Title
    If rptSettings.Client IsNot Nothing Then
      If rptSettings.Type = "M" Then
        LTitle.Text = "Micro Nutrients for " + Plan.Description + " For " + rptSettings.Client.Name
      Else
        LTitle.Text = Plan.Description + " For " + rptSettings.Client.Name
      End If
    Else
      If rptSettings.Type = "M" Then
        LTitle.Text = "Micro Nutrients for " + Plan.Description
      Else
        LTitle.Text = Plan.Description
      End If
    End If

    ImLogo.Image = rptSettings.GetLogoImage()



  End Sub
  Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
    Dim sr As New RPSubDayDetail
    ' DayCounter counts from 0, so the day number passed is one higher.
    sr.PlanDay = Plan.GetDay(DayCounter + 1)
    sr.ReportType = rptSettings.Type
    SubDay.Report = sr
  End Sub
  Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
    LFacility.Text = GetReg("Facility", "")

    EnProvidedBy.Text = Security.Practitioner

  End Sub

    
End Class
