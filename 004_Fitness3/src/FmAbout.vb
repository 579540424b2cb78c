' An about dialog fills its serial and title labels from Security when it loads, and its buttons
' open the license page or a modal references form.
#Region "Imports"
Option Strict Off
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports System.Windows.Forms
#End Region

Friend Class FmAbout
    Inherits System.Windows.Forms.Form


	Private Sub FmAbout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' A serial equal to this fixed placeholder is shown as "None" instead of the raw value.
        If Security.SerialNumber = "AAAAA" Then
            LSerial.Text = "None"
        Else
            LSerial.Text = Security.SerialNumber
        End If
        LTitle.Text = Security.Title
        Text = "About " & Security.Title
    End Sub

	Private Sub LLicense_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LLicense.Click
		' The shell opens the address in the default browser.
		Call System.Diagnostics.Process.Start("http://www.bioexsystems.com/support-license_info.aspx")
	End Sub

	Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
		Me.Close()
	End Sub

    Private Sub PBRefrences_Click(sender As System.Object, e As System.EventArgs) Handles PBRefrences.Click

        Dim fm As New FmReferences
        ' Opens modally with this form as owner, so this form waits until it closes.
        fm.ShowDialog(Me)

    End Sub

End Class
