Option Strict Off
Option Explicit On
''' <summary>
''' The program's lists (ListCode 0 names them) and their items: add and edit an item through
''' FmEditList, delete one unless it is Locked.
''' </summary>
Friend Class FmLists
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The lists themselves are the LanguageCode 0 rows of ListCode 0, each Code being a list's id.
	''' Selecting the first one raises SelectedIndexChanged, which fills the items.
	''' </summary>
	Private Sub FmLists_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		For Each R As DataRow In DBTable("Select Code, Description from ListCode where ListCode = 0 and LanguageCode = 0 order by Description").Rows
			LBLists.Items.Add(New CDesc(R("Description") & "", R("Code")))
		Next
		If LBLists.Items.Count > 0 Then LBLists.SelectedIndex = 0
	End Sub

	''' <summary>
	''' The items are reloaded from the table, in ListOrder then Code order, after every selection
	''' change, edit and delete, so the box matches the database.
	''' </summary>
	Private Sub RefreshItems()
		Dim L As CDesc = LBLists.SelectedItem
		LBItems.Items.Clear()
		If L Is Nothing Then Exit Sub
		For Each R As DataRow In DBTable("Select Code, Description from ListCode where ListCode = ? and LanguageCode = 0 order by ListOrder, Code", L.Id).Rows
			LBItems.Items.Add(New CDesc(R("Description") & "", R("Code")))
		Next
	End Sub

	Private Sub LBLists_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LBLists.SelectedIndexChanged
		RefreshItems()
	End Sub

	''' <summary>
	''' PBAdd passes -1 and PBEdit the selected item's Code. FmEditList gets the list id and that
	''' value, and the items are reloaded once it closes.
	''' </summary>
	Private Sub EditItem(ByVal Code As Short)
		Dim F As New FmEditList
		If LBLists.SelectedItem Is Nothing Then
			MsgBox("Select a List first.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		F.ListCode = CType(LBLists.SelectedItem, CDesc).Id
		F.Code = Code
		F.ShowDialog(Me)
		RefreshItems()
	End Sub

	Private Sub PBAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBAdd.Click
		EditItem(-1)
	End Sub

	Private Sub PBEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBEdit.Click, LBItems.DoubleClick
		If LBItems.SelectedItem Is Nothing Then
			MsgBox("Select a List Item to edit it.", MsgBoxStyle.OkOnly, Security.Title)
		Else
			EditItem(CType(LBItems.SelectedItem, CDesc).Id)
		End If
	End Sub

	Private Sub PBDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDelete.Click
		' An item can be selected only while a list is, because RefreshItems empties LBItems when
		' no list is selected.
		Dim I As CDesc = LBItems.SelectedItem, L As CDesc = LBLists.SelectedItem, T As DataTable
		If I Is Nothing Then
			MsgBox("Select a List Item to delete it.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		' Only the LanguageCode 0 row is checked; a missing row or a null Locked counts as
		' unlocked. The delete below has no LanguageCode filter, so it removes that Code in every
		' language.
		T = DBTable("Select [Locked] from ListCode where ListCode = ? and Code = ? and LanguageCode = 0", L.Id, I.Id)
		If T.Rows.Count > 0 AndAlso Not IsDBNull(T.Rows(0)(0)) AndAlso CBool(T.Rows(0)(0)) Then
			MsgBox("This List Item is used by the program and may not be deleted.", MsgBoxStyle.OkOnly, Security.Title)
		ElseIf MsgBox("Are you sure you want to delete " & I.Description & "?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
			DBExecute("Delete from ListCode where ListCode = ? and Code = ?", L.Id, I.Id)
			RefreshItems()
		End If
	End Sub

	Private Sub PBDone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDone.Click
		Close()
	End Sub

	Private Sub PBHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBHelp.Click
		AppHelp(Me, "Lists.htm", "F")
	End Sub

End Class
