' Prints one detail section per test in rptSettings.Tests, supplying the rows itself: FetchData
' advances Counter and stores the current test in T for Detail1_Format to render. rptSettings must
' be set before the report runs, because every handler reads it.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class RPTestWorksheet

  Public rptSettings As CReport
  Dim T As CTest
  ''' <summary>
  ''' Starts at -1 so the first fetch reads index 0.
  ''' </summary>
  Dim Counter As Short = -1

  Private Sub RPTestWorksheet_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
    rptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
  End Sub

  Private Sub RPTestWorksheet_FetchData(ByVal sender As Object, ByVal eArgs As FetchEventArgs) Handles Me.FetchData

    Counter += 1
    ' With 3 tests, the fourth call sees Counter 3 and ends the report.
    If rptSettings.Tests.Count = Counter Then
      eArgs.EOF = True
    Else
      T = rptSettings.Tests.TestList.Item(Counter)
      eArgs.EOF = False
    End If

  End Sub

  Private Sub PageHeader1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
    EnPage.Text = Me.PageNumber.ToString
    EnDate.Text = Format(Now, "short date")
    ImLogo.Image = rptSettings.GetLogoImage()
    LTitle.Text = "Test Worksheet for " & rptSettings.Client.Name
  End Sub

  Private Sub Detail1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail1.Format
    ' Only the test with code "E" and id 123 may split across pages.
    If T.TestCode = "E" And T.TestId = 123 Then
      Detail1.KeepTogether = False
    Else
      Detail1.KeepTogether = True
    End If


    EnName.Text = T.Description
    ' Cleared first; if the RTF conversion fails, the raw help text is shown as plain text.
    EnDescription.RTF = ""
    Try
      EnDescription.RTF = GetRTF(T.HelpText)
    Catch
      EnDescription.Text = T.HelpText
    End Try

    LUnits.Text = T.UnitDescription
    LUnits2.Text = T.UnitDescription


  End Sub

  Private Sub PageFooter1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
    LFacility.Text = GetReg("Facility", "")
    EnProvidedBy.Text = Security.Practitioner
  End Sub
End Class
