Option Strict Off
Option Explicit On
''' <summary>
''' The history (audit entries, ClientHistory) of the client open in the main window, newest first.
''' </summary>
Friend Class FmClientHistory
	Inherits System.Windows.Forms.Form

	Private Sub FmClientHistory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		LClient.Text = "History for " & FMain.Client.Name
		For Each R As DataRow In DBTable("Select UserId, CreateDate, Description from ClientHistory where ClientId = ? order by CreateDate desc", FMain.Client.ClientId).Rows
			LBHistory.Items.Add(R("CreateDate") & " - " & R("UserId") & " - " & R("Description"))
		Next
	End Sub

	Private Sub PBDone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDone.Click
		Close()
	End Sub

	Private Sub PBHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBHelp.Click
		AppHelp(Me, "AuditLog.htm", "B")
	End Sub

End Class
