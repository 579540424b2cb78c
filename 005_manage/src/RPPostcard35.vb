' Each time the detail section formats, an RTF document named by RptSettings.FileName in the
' PicPath folder is loaded into the EnText rich-text control. At report start, the margins come
' from the printer's landscape angle, with the same values as RPPostcard.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.IO

Public Class RPPostcard35
    Inherits ActiveReport3
    Public RptSettings As CReport

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        ' The path is a plain concatenation, so PicPath must end with a separator, and
        ' FileMode.Open throws if the file is missing.
        Using s As New FileStream(PicPath & RptSettings.FileName, FileMode.Open)
            EnText.Load(s, RichTextType.RTF)
            s.Close()
        End Using
    End Sub
    Private Sub RPPostcard35_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        With Me.Document.Printer
            If .PrinterSettings.LandscapeAngle = 90 Then
                PageSettings.Margins.Left = 4.75
                PageSettings.Margins.Right = 0.25
                PageSettings.Margins.Top = 0.75
                PageSettings.Margins.Bottom = 0.75
            Else
                PageSettings.Margins.Left = 0.3
                PageSettings.Margins.Right = 0.25
                PageSettings.Margins.Top = 1.25
                PageSettings.Margins.Bottom = 0.25
            End If
        End With
    End Sub
End Class
