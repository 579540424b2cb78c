' Lists the annotations of one test, or of physiologic age when TestId is -1, and lets the user
' add, edit or delete them. The caller sets TestId, TestCode and ClientId before showing the form.
' Load sets the title and calls RefreshAnns, which binds the list box to shared rows (ClientId -1)
' plus this client's rows. Add and Edit pass the same keys to FmAddAnn as a modal dialog and
' reload the list afterwards, as Delete does after its SQL runs.
Imports SharedFunctions

Public Class FmAnnotations
	Public TestId As Long
	Public TestCode As String
	''' <summary>
	''' With the default of -1, the filter in RefreshAnns reduces to shared rows only.
	''' </summary>
	Public ClientId As Long = -1

	Dim DsAnns As New CADORecordset

	Public Sub RefreshAnns()
		Dim STg As String
		' Quotes in TestCode are doubled so the SQL literal stays intact, and rows come back
		' sorted by AnnText.
		Stg = "Select AnnText, AnnKey, ClientId, StartAge, EndAge, Gender from Annotations where TestId = " & TestId.ToString & " and TestCode = '" & Replace(TestCode, "'", "''") & _
				"' and (ClientId = -1 or ClientId = " & ClientId.ToString & ") order by "
		Stg = Stg & "AnnText "
		DsAnns.Open(Stg, DB)
		' Each list item is therefore a DataRowView, which Edit and Delete read columns from.
		LBAnn.DataSource = DsAnns.DataTable
	End Sub

	'-----------------------------------------------------------------------------
	' retrieve Annotations for a test and loads Listbox with them
	'-----------------------------------------------------------------------------
	Private Sub FmAnnotations_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
		Dim STg As String
		Dim DsTName As New CADORecordset

		If TestId = -1 Then
			Me.Text = "Annotations for Physiologic Age"
		Else
			STg = "Select Description from Tests where TestId = " & TestId.ToString & " and TestCode = '" & Replace(TestCode, "'", "''") & "' "
			DsTName.Open(STg, DB)

			Me.Text = "Annotations for " & DsTName.Fields(0).Value
			DsTName.Close()
		End If
		' This is set before RefreshAnns binds the data, so each item shows its AnnText.
		LBAnn.DisplayMember = "AnnText"
		RefreshAnns()
	End Sub

	Private Sub PBAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAdd.Click
		Dim Frm As New FmAddAnn
		Frm.TestId = TestId
		Frm.TestCode = TestCode
		Frm.ClientId = ClientId
		Frm.ShowDialog(Me)
		RefreshAnns()
	End Sub

	Private Sub PBEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBEdit.Click
		Dim Frm As New FmAddAnn
		Dim Drow As DataRowView

		If LBAnn.SelectedIndex = -1 Then
			MsgBox("A row must be selected in order to edit.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		Drow = LBAnn.SelectedItem
		Frm.TestId = TestId
		Frm.TestCode = TestCode
		Frm.ClientId = ClientId
		' Unlike Add, this passes the selected row's AnnKey along.
		Frm.AnnKey = Drow("AnnKey")
		Frm.ShowDialog(Me)
		RefreshAnns()
	End Sub

	Private Sub PBDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBDelete.Click
		Dim Drow As DataRowView
		Dim STg As String

		If LBAnn.SelectedIndex = -1 Then
			MsgBox("An annotation must be selected in order to delete.")
			Exit Sub
		End If
		Drow = LBAnn.SelectedItem
		' Only rows whose ClientId matches the form's can be deleted here. With ClientId 5, a
		' shared row whose ClientId is -1 is refused.
		If Drow("ClientId") <> ClientId Then
			MsgBox("This annotation may not be deleted here. The test must be edited under Fitness/Add/Edit Tests to remove it.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		If MsgBox("Are you sure you want to delete this annotation?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then Exit Sub
		' The delete matches test, code, client and AnnKey of the selected row.
		STg = "Delete from Annotations where TestId = " & TestId.ToString & " and TestCode = '" & Replace(TestCode, "'", "''") & "' and ClientId = " & ClientId.ToString & " and AnnKey = " & Drow("AnnKey").ToString
		DC.Execute(STg)
		RefreshAnns()
	End Sub

	Private Sub PBDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBDone.Click
		Me.Close()
	End Sub

	Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
		AppHelp(Me, "Editing_Tests.htm", "F")
	End Sub
End Class
