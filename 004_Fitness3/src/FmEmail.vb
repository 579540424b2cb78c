' Collects a From address and To, CC and BCC lists, then hands sending to a modal progress dialog.
' On load, the To list gets the client address and the CC list gets a stored CC setting. The add
' buttons check the typed address and append it, trimmed, to one list. The delete handler removes
' the selected entry from whichever list the menu was opened over. Sending needs a valid From
' address and at least one To entry.
Option Strict Off
Option Explicit On
Friend Class FmEmail
	Inherits System.Windows.Forms.Form
	
	Public FormId As Short
    Public FormCode As String
	Public ClientEmail As String = ""
	Public FromEmail As String = ""
    Dim LBox As String

    Public Sub ABDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABDelete.Click
        ' Late-bound under Option Strict Off: this only works when the sender's Parent exposes a
        ' SourceControl that is a ListBox, such as a context menu opened over one of the lists.
        Dim Box As ListBox = eventSender.Parent.SourceControl

        ' SelectedIndex is -1 when nothing is selected, so RemoveAt is never called with a
        ' negative index.
        If Box.SelectedIndex < 0 Then
			MsgBox("An email address must be selected before it can be deleted.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		
		Box.Items.RemoveAt(Box.SelectedIndex)
	End Sub
	
	Private Sub FmEmail_Load(ByVal Sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		EnFromEmail.Text = FromEmail
		
		'the client email should be exclusive
		If ClientEmail <> "" Then LBTo.Items.Add(ClientEmail)
		
		' An empty stored value adds no CC entry.
		If Len(GetReg("CCAddress", "")) > 0 Then LBCC.Items.Add(GetReg("CCAddress", ""))
	End Sub
	
	Private Sub PBBCC_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBBCC.Click
		If ValidEmail(EnAddress.Text) Then
			' The raw text is validated but the trimmed text is stored, and the same address can
			' be added twice.
			LBBCC.Items.Add(Trim(EnAddress.Text))
			EnAddress.Text = ""
		Else
			MsgBox("You must enter a valid email address", MsgBoxStyle.OkOnly, Security.Title)
		End If
	End Sub
	
	Private Sub PBCC_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCC.Click
		If ValidEmail(EnAddress.Text) Then
			LBCC.Items.Add(Trim(EnAddress.Text))
			EnAddress.Text = ""
		Else
			MsgBox("You must enter a valid email address", MsgBoxStyle.OkOnly, Security.Title)
		End If
	End Sub
	
	Private Sub PBEmail_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBEmail.Click
        Dim FrmProgress As FmProgress

        If Not ValidEmail(EnFromEmail.Text) Then
            MsgBox("You must enter a valid From Email address.", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf LBTo.Items.Count = 0 Then
            MsgBox("You must enter a valid To email address.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            If GetReg("EmailServer", "") = "" Then
                ' A missing server only warns, and answering No cancels the send.
                If MsgBox("You have not specified a mail server. If you wish to continue the program will attempt to email the program.  Many email services will block the message because a server has not been specified. Do you wish to continue?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then Exit Sub
            End If

            FrmProgress = New FmProgress
            FrmProgress.FormId = FormId
            FrmProgress.FormCode = FormCode
            FrmProgress.ParentForm = Me
            FrmProgress.ShowDialog(Me)
            ' A cancelled send keeps this form open with its lists intact for another attempt.
            If FrmProgress.CancelFlag = False Then Me.Close()
        End If
	End Sub
	
	Private Sub PBSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBSet.Click
		Dim Setup As New FmSet
		Setup.MailSet = True
		Setup.ShowDialog()
	End Sub
	
	Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
		Me.Close()
	End Sub
	
	Private Sub PBTo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBTo.Click
		If ValidEmail(EnAddress.Text) Then
			LBTo.Items.Add(Trim(EnAddress.Text))
			EnAddress.Text = ""
		Else
			MsgBox("You must enter a valid email address", MsgBoxStyle.OkOnly, Security.Title)
		End If
	End Sub
End Class
