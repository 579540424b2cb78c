''' <summary>
''' Shows Msg, which must be set before loading, under the security title; DoEvents lets it paint.
''' </summary>
Public Class FmProgressMsg

    Public Msg As String

    Private Sub FmProgressMsg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Module1.Security.Title
        Me.LMsg.Text = Me.Msg
        System.Windows.Forms.Application.DoEvents()
    End Sub
End Class
