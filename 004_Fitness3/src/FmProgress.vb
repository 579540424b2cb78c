Option Strict Off
Option Explicit On
Imports System.Net.Mail
''' <summary>
''' Sends the form or topic FormId/FormCode by email: prints it to a PDF file (CTopic.Print) and
''' mails it as an attachment from, to, cc and bcc the addresses and with the subject of
''' ParentForm, through the mail server of the settings (EmailServer, host[:port]; EmailAuth with
''' EmailUser and EmailPassword). CancelFlag is cleared once the message is sent; Cancel stops the
''' sending.
''' </summary>
Friend Class FmProgress
	Inherits System.Windows.Forms.Form

	Public FormId As Short
	Public FormCode As String = ""
	Public Shadows ParentForm As FmEmail
	Public CancelFlag As Boolean = True

	Private WithEvents Client As SmtpClient
	Private Message As MailMessage
	Private FileName As String

	Private Sub FmProgress_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
		Dim Topic As New CTopic(FormId, FormCode)
		Dim Tx As New TXTextControl.TextControl
		Try
			LMessage.Text = "Preparing " & Topic.Description & "..."
			Refresh()
			FileName = IO.Path.Combine(IO.Path.GetTempPath(), Topic.Description & ".pdf")
			Tx.CreateControl()
			Topic.Print(False, Tx, FileName)
			Message = New MailMessage
			Message.From = New MailAddress(ParentForm.EnFromEmail.Text.Trim)
			For Each A As String In ParentForm.LBTo.Items
				Message.To.Add(A)
			Next
			For Each A As String In ParentForm.LBCC.Items
				Message.CC.Add(A)
			Next
			For Each A As String In ParentForm.LBBCC.Items
				Message.Bcc.Add(A)
			Next
			Message.Subject = If(ParentForm.EnSubject.Text.Trim = "", Topic.Description, ParentForm.EnSubject.Text)
			Message.Body = Topic.Description & " is attached."
			Message.Attachments.Add(New Attachment(FileName, "application/pdf"))
			Dim Server() As String = GetReg("EmailServer", "localhost").Split(":"c)
			Client = New SmtpClient(Server(0), If(Server.Length > 1, CInt(Server(1)), 25))
			If GetReg("EmailAuth", "False") = "True" Then Client.Credentials = New Net.NetworkCredential(GetReg("EmailUser", ""), GetReg("EmailPassword", ""))
			LMessage.Text = "Sending " & Topic.Description & "..."
			Client.SendAsync(Message, Nothing)
		Catch ex As Exception
			MsgBox("The email could not be sent. " & ex.Message, MsgBoxStyle.OkOnly, Security.Title)
			Close()
		End Try
	End Sub

	Private Sub Client_SendCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles Client.SendCompleted
		' Mono's MailMessage.Dispose leaves its attachments' files open (a second e-mail of the form could not rewrite it).
		Message.Attachments.Dispose()
		Message.Dispose()
		If e.Error IsNot Nothing Then
			MsgBox("The email could not be sent. " & e.Error.Message, MsgBoxStyle.OkOnly, Security.Title)
		ElseIf Not e.Cancelled Then
			CancelFlag = False
		End If
		Close()
	End Sub

	Private Sub PBCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBCancel.Click
		If Client IsNot Nothing AndAlso CancelFlag Then Client.SendAsyncCancel() Else Close()
	End Sub

End Class
