' Dialog for editing a text: on load it copies Description into the edit box, OK stores the edited
' text back through Common.DeQuote and closes, Cancel closes leaving Description unchanged.
Option Strict Off
Option Explicit On
Friend Class FmExplanation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must be set before the form loads; after closing it holds the edited text only if OK was
    ''' pressed.
    ''' </summary>
    Public Description As String

    Private Sub FmExplanation_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        EnDescription.Text = Description

    End Sub

    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click

        Close()

    End Sub

    Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click

        Description = Common.DeQuote(EnDescription.Text, False)
        Close()

    End Sub

End Class
