''' <summary>
''' Fills an envelope report's recipient and return-address boxes whenever the detail section
''' formats. The recipient block comes from the client in RptSettings, which must be set before the
''' report runs. The return block is read from stored settings through GetReg.
''' </summary>
Public Class RPEnvelope
    Public RptSettings As CReport
    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim rsClient As CClient = RptSettings.Client
        EnTo.Text = rsClient.Name & vbCrLf
        EnTo.Text = EnTo.Text & rsClient.Address1 & vbCrLf
        ' A blank second address line is skipped, so no empty line appears.
        If rsClient.Address2 <> "" Then
            EnTo.Text = EnTo.Text & rsClient.Address2 & vbCrLf
        End If
        EnTo.Text = EnTo.Text & rsClient.City & ", " & rsClient.State & " " & rsClient.Zip
        If rsClient.Country <> "" Then EnTo.Text = EnTo.Text & vbCrLf & rsClient.Country
        ' The return address prints only when "EnvelopeReturn" reads exactly "False", which is
        ' also the default when it is unset; any other value leaves the box empty.
        If GetReg("EnvelopeReturn", "False") = "False" Then
            EnFrom.Text = GetReg("Facility", "") & vbCrLf
            EnFrom.Text = EnFrom.Text & GetReg("Address1", "") & vbCrLf
            If GetReg("Address2", "") <> "" Then
                EnFrom.Text = EnFrom.Text & GetReg("Address2", "") & vbCrLf
            End If
            EnFrom.Text = EnFrom.Text & GetReg("City", "") & ", " & GetReg("State", "") & " " & GetReg("Zip", "")
        Else
            EnFrom.Text = ""
        End If
    End Sub
    Private Sub RPEnvelope_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart

    End Sub
End Class
