' Builds a landscape sheet of numbered blank rows with no data source: FetchData yields 24 empty
' records, each detail band prints the next number, and the footer shows facility and
' practitioner.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class RPExerciseGridBlank

	Dim i As Int16 = 1
	Dim j As Int16 = 0

	Private Sub rptGridBlank_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
		Dim rptdialogSetup As New CReport
		rptdialogSetup.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings)
		Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
	End Sub

	Private Sub rptGridBlank_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
		' Calls at j = 0 to 23 each yield a record, so 24 rows print, labelled "1." to "24." by i.
		If j = 24 Then
			eArgs.EOF = True
		Else
			eArgs.EOF = False
			j = j + 1
		End If
	End Sub

	Private Sub Detail_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail1.Format
		EnNumber.Text = i & "."
		i = i + 1
	End Sub

	Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
		LFacility.Text = GetReg("Facility", "")
		EnProvidedBy.Text = Security.Practitioner
	End Sub
End Class
