' Fills a postcard's recipient block from the client in RptSettings. When the EnvelopeReturn
' setting reads "False" or is absent, it also fills a return address from facility settings read
' through GetReg. At report start, the margins depend on the printer's landscape angle.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class RPPostcard
    Inherits ActiveReport3
    Public RptSettings As CReport

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim C As CClient = RptSettings.Client
        EnTo.Text = C.Name & vbCrLf
        EnTo.Text &= C.Address1 & vbCrLf
        ' An empty second address line is skipped, so no blank line appears between the street and
        ' the city.
        If C.Address2 <> "" Then EnTo.Text &= C.Address2 & vbCrLf
        EnTo.Text &= C.City & ", " & C.State & " " & C.Zip
        ' Country goes on its own final line and is added only when it has at least one character.
        If C.Country.Length > 0 Then EnTo.Text &= vbCrLf & C.Country

        If GetReg("EnvelopeReturn", "False") = "False" Then
            EnFrom.Text = GetReg("Facility", "") & vbCrLf
            EnFrom.Text &= GetReg("Address1", "") & vbCrLf
            If GetReg("Address2", "") <> "" Then EnFrom.Text &= GetReg("Address2", "") & vbCrLf
            EnFrom.Text &= GetReg("City", "") & ", " & GetReg("State", "") & " " & GetReg("Zip", "")
        Else
            ' Any other EnvelopeReturn value clears the sender block, so the card prints with no
            ' return address.
            EnFrom.Text = ""
        End If
    End Sub
    Private Sub RPEnvelope_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        With Me.Document.Printer
            ' At a 90-degree angle, the 4.75 left margin pushes the printed area toward the right
            ' side of the card; other angles use a 0.3 left margin and a deeper 1.25 top margin.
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
