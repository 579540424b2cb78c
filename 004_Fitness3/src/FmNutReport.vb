' Lets the user choose which nutrition reports to produce for one plan and client, then preview,
' print or export them as PDF. A single click handler serves all three action buttons and tells
' them apart by the sender's name. It copies the ticked boxes into a CReport, builds one combined
' ActiveReport from it, and sends that report to the printer, to a PDF file chosen in a save
' dialog, or to a modal FmReport preview. PlanId, PlanCode and Client are read on every click and
' passed to CReport as they stand.
Option Strict Off
Option Explicit On

Imports DataDynamics.ActiveReports.Export.Pdf

Friend Class FmNutReport
    Inherits System.Windows.Forms.Form


    Public PlanId As Short
    Public PlanCode As String
    Public Client As CClient = Nothing

    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' When the sender is neither the print nor the export button, both flags stay False and the
    ''' final Else branch shows the preview. The late-bound sender.Name works because Option Strict
    ''' is Off.
    ''' </summary>
    Private Sub PBPrintReports_Click(sender As System.Object, e As System.EventArgs) Handles PBPrintReports.Click, PBExportReports.Click, PBViewReports.Click
        Dim Print As Boolean = False
        Dim Exports As Boolean = False
        If sender.Name = "PBPrintReports" Then
            Print = True
        End If
        If sender.name = "PBExportReports" Then
            Exports = True
        End If
        Dim MyReport As CReport = New CReport
        ' The demonstration copy blocks only printing and exporting, so previewing still works
        ' there.
        If Security.Demo = True And (Print Or Exports) Then
            MsgBox("Reports may not be printed or exported from the Demonstration Copy. Please contact " & GetReg("Supplier", "Example Vendor Co.") & " at " & GetReg("SupplierPhone", "(555)010-0100") & " to purchase " & Security.Title & ".", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        ' At least one of the nine report boxes must be ticked before any report is built.
        If Not (CBMPSummaryReport.Checked Or CBMPReport.Checked Or CBMPNutrReport.Checked Or
        CBMPMicroNutr.Checked Or CBRecipesReport.Checked Or CBShoppingReport.Checked Or CBNutrReport.Checked Or
        CBExcessesReport.Checked Or CBDeficienciesReport.Checked) Then
            MsgBox("Please select at least one report to print.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        'Set report properties
        MyReport.Client = Client
        MyReport.PlanIdPlan = PlanId
        MyReport.PlanCodePlan = PlanCode
        ' Each ticked box switches on its own section flag. Unticked boxes leave that flag at
        ' whatever CReport holds by default.
        If (CBMPSummaryReport.Checked) Then MyReport.RPNutPlanSummary = True
        If (CBMPReport.Checked) Then MyReport.RPNutPlan = True
        If (CBMPNutrReport.Checked) Then MyReport.RPNutPlanDetail = True
        If (CBMPMicroNutr.Checked) Then MyReport.RPNutPlanMicro = True
        If (CBRecipesReport.Checked) Then MyReport.RPNutEntrees = True
        If (CBShoppingReport.Checked) Then MyReport.RPNutList = True
        If (CBNutrReport.Checked) Then MyReport.RPNutDetails = True
        If (CBExcessesReport.Checked) Then MyReport.RPNutEx = True
        If (CBDeficienciesReport.Checked) Then MyReport.RPNutDef = True

        'Run the report
        Dim reportViewer As DataDynamics.ActiveReports.ActiveReport = MyReport.GetReport
        ' Zero pages means none of the selected reports produced data, so nothing is printed,
        ' exported or shown.
        If (reportViewer.Document.Pages.Count = 0) Then
            MsgBox("No data found for reports.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        If (Print) Then
            reportViewer.Document.Print(True, True)
        ElseIf (Exports) Then
            Dim dlg As New SaveFileDialog
            dlg.CheckPathExists = True
            dlg.AddExtension = True
            dlg.DefaultExt = ".pdf"
            dlg.FileName = Security.Title & ".pdf"
            dlg.Filter = "PDF Files (*.pdf)|*.pdf"
            dlg.OverwritePrompt = True
            dlg.Title = "Specify where to save the exported report:"
            dlg.ValidateNames = True
            ' Cancelling leaves without writing a file, and OverwritePrompt asks before an
            ' existing file is replaced.
            If dlg.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Cursor.Current = Cursors.WaitCursor
            Dim pdfExporter As PdfExport = New PdfExport
            ' An export error is shown with its message instead of being raised out of the click
            ' handler.
            Try
                pdfExporter.Export(reportViewer.Document, dlg.FileName)
                MsgBox("Done", MsgBoxStyle.OkOnly, Security.Title)
            Catch ex As Exception
                MsgBox("Unable to export. " & ex.Message, MsgBoxStyle.OkOnly, Security.Title)
            End Try
            Cursor.Current = Cursors.Default
        Else
            ' The preview receives both the settings object and the already built report. It runs
            ' modally and is disposed once it closes.
            Dim NutRep As New FmReport
            NutRep.RptSettings = MyReport
            NutRep.rpt = reportViewer
            NutRep.ShowDialog(Me)
            NutRep.Dispose()
        End If
    End Sub
End Class
