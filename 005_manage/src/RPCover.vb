' Fills a cover-page report. At report start it loads a logo from disk, and while the detail
' section formats it fills labels with issuer details from RptSettings and facility contact
' details from GetReg, defaulting each to empty. Both handlers read RptSettings, so it must be set
' before the report runs.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic
Public Class RPCover

    Public RptSettings As CReport
    Dim I As System.Drawing.Image
    Private Sub Detail_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.Format

        LTrainer.Value = RptSettings.IssuedBy

        LFacility.Value = GetReg("Facility", "")
        LSlogan.Value = GetReg("Slogan", "")
        LAddress1.Value = GetReg("Address1", "")
        LAddress2.Value = GetReg("Address2", "")
        LAddress3.Value = GetReg("Address3", "")
        LAddress4.Value = GetReg("City", "") & ", " & GetReg("State", "") & " " & GetReg("Zip", "")

        ' When Address2 is empty, the city line moves up into Address2's slot; otherwise, if only
        ' Address3 is empty, it takes Address3's slot.
        If LAddress2.Value = "" Then
            LAddress4.Top = LAddress2.Top
        ElseIf LAddress3.Value = "" Then
            LAddress4.Top = LAddress3.Top
        End If

        LPhone.Value = "Phone: " & GetReg("Phone", "")
        LFax.Value = "Fax: " & GetReg("Fax", "")
        LWebsite.Value = GetReg("Website", "")

        LEmail.Value = RptSettings.IssuedByEmail
    End Sub

    Private Sub RPCover_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' If the logo file is missing or unreadable, the exception is swallowed and the image
            ' control is left unchanged.
            I = System.Drawing.Image.FromFile(PicPath & RptSettings.Logo)
            Image.Image = I
        Catch ex As Exception

        End Try
    End Sub
End Class
