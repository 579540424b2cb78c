Option Strict Off
Option Explicit On
''' <summary>
''' The custom results of the test protocol ProtocolId (TestProtocolCustom): add and edit through
''' FmAddProtocolCustom, delete.
''' </summary>
Friend Class FmProtocolCustom
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Every query and the delete filter by this value, so it must be set before the form is shown.
	''' </summary>
	Public ProtocolId As Short

	Private Sub FmProtocolCustom_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim T As DataTable = DBTable("Select Description from TestProtocols where ProtocolId = ?", ProtocolId)
		' If no protocol row matches, the window title is left as it was.
		If T.Rows.Count > 0 Then Text = "Custom Results for " & T.Rows(0)(0)
		RefreshCustom()
	End Sub

	Private Sub RefreshCustom()
		' Reloads and rebinds on every call, so changes made in the dialog or by the delete appear
		' at once; rows are sorted by value.
		GRCustom.DataSource = DBTable("Select CustomKey, CustomName, CustomVal, Description from TestProtocolCustom where ProtocolId = ? order by CustomVal", ProtocolId)
		With GRCustom.DisplayLayout.Bands(0)
			.Columns("CustomKey").Hidden = True
			.Columns("CustomName").Header.Caption = "Name"
			.Columns("CustomVal").Header.Caption = "Value"
			' All columns are read-only; changes go only through FmAddProtocolCustom.
			For Each C As Infragistics.Win.UltraWinGrid.UltraGridColumn In .Columns
				C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			Next
		End With
	End Sub

	Private Sub PBAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBAdd.Click
		Dim F As New FmAddProtocolCustom
		F.ProtocolId = ProtocolId
		F.ShowDialog(Me)
		' The list is reloaded after every close of the dialog, because its result is not checked.
		RefreshCustom()
	End Sub

	Private Sub PBEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBEdit.Click
		Dim F As New FmAddProtocolCustom, R As DataRowView
		If GRCustom.ActiveRow Is Nothing Then
			MsgBox("A row must be selected in order to edit.", , Security.Title)
			Exit Sub
		End If
		R = GRCustom.ActiveRow.ListObject
		F.ProtocolId = ProtocolId
		F.CustomKey = R("CustomKey")
		' Concatenating with an empty string turns a DBNull cell into "", so a null CustomVal
		' becomes "" and Val gives 0.
		F.CustomName = R("CustomName") & ""
		F.CustomVal = Val(R("CustomVal") & "")
		F.Description = R("Description") & ""
		F.ShowDialog(Me)
		RefreshCustom()
	End Sub

	Private Sub PBDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDelete.Click
		If GRCustom.ActiveRow Is Nothing Then
			MsgBox("A row must be selected in order to delete.", , Security.Title)
			Exit Sub
		End If
		' Only a No answer cancels; Yes goes on to the delete.
		If MsgBox("Are you sure you want to delete this row?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then Exit Sub
		' The row is found by ProtocolId together with its CustomKey.
		DBExecute("Delete from TestProtocolCustom where ProtocolId = ? and CustomKey = ?", ProtocolId, CType(GRCustom.ActiveRow.ListObject, DataRowView)("CustomKey"))
		RefreshCustom()
	End Sub

	Private Sub PBDone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDone.Click
		Close()
	End Sub

	Private Sub PBHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBHelp.Click
		AppHelp(Me, "TestsCreateEditProtocol.htm", "B")
	End Sub

End Class
