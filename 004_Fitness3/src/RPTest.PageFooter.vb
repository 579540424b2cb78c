' Fills the page footer with the GetReg value for Facility and with Security.Practitioner.
Partial Public Class RPTest
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label

    ''' <summary>
    ''' Runs on each footer Format event, so both fields are set again for every printed page.
    ''' </summary>
    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub

End Class
