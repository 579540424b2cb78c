' Loads the RptSettings.FileName RTF file from PicPath into EnText on each detail format, in the
' same way as RPPostcard35, but with its own margin values.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.IO

Public Class RPPostcard46
    Inherits ActiveReport3
    Public RptSettings As CReport

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim s As New FileStream(PicPath & RptSettings.FileName, FileMode.Open)
        EnText.Load(s, RichTextType.RTF)
        s.Close()
    End Sub
    Private Sub RPPostcard46_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        With Me.Document.Printer
            ' At a 90-degree angle the left margin is 3.75 and top and bottom are 0.25; otherwise
            ' the left margin is 0.3 and the top is 0.3, a smaller top than the other postcard
            ' reports use.
            If .PrinterSettings.LandscapeAngle = 90 Then
                PageSettings.Margins.Left = 3.75
                PageSettings.Margins.Right = 0.25
                PageSettings.Margins.Top = 0.25
                PageSettings.Margins.Bottom = 0.25
            Else
                PageSettings.Margins.Left = 0.3
                PageSettings.Margins.Right = 0.25
                PageSettings.Margins.Top = 0.3
                PageSettings.Margins.Bottom = 0.25
            End If
        End With
    End Sub
End Class
