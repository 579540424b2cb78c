Option Strict Off
Option Explicit On
''' <summary>
''' The client groups (ListCode 37) that clients are put in and reports select by: add, rename,
''' delete. A new group gets the next code.
''' </summary>
Friend Class FmCategories
	Inherits System.Windows.Forms.Form

	Private Sub FmCategories_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		RefreshCategories()
	End Sub

	Private Sub RefreshCategories()
		LBCategories.Items.Clear()
		' A null Description becomes "" through the & with an empty string. Only language 0 rows
		' are listed, so AskName checks names against those alone.
		For Each R As DataRow In DBTable("Select Code, Description from ListCode where ListCode = 37 and LanguageCode = 0").Rows
			LBCategories.Items.Add(New CDesc(R("Description") & "", R("Code")))
		Next
	End Sub

	''' <summary>
	''' The name typed, or "" when cancelled, empty or already a group's.
	''' </summary>
	Private Function AskName(ByVal Name As String) As String
		' InputBox gives "" when cancelled, so a cancel and an empty entry both end at the first
		' return below.
		AskName = Trim(DeQuote(InputBox("Please enter the name of the Client Group.", Security.Title, Name)))
		' An unchanged name also returns "", so PBEdit writes nothing. This test is
		' case-sensitive, so changing only the case, say "seniors" to "Seniors", passes here but
		' then matches the group's own entry in the loop below and is refused.
		If AskName = "" OrElse AskName = Name Then Return ""
		' The loop ignores case. When nothing matches, the function falls out with the trimmed
		' name still in AskName.
		For Each D As CDesc In LBCategories.Items
			If String.Compare(D.Description, AskName, True) = 0 Then
				MsgBox("A Client Group with this name already exists.", MsgBoxStyle.OkOnly, Security.Title)
				Return ""
			End If
		Next
	End Function

	Private Sub PBAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBAdd.Click
		Dim Name As String = AskName("")
		Dim T As DataTable
		If Name = "" Then Exit Sub
		' Both maxima cover every language of list 37, not just language 0.
		T = DBTable("Select Max(Code), Max(ListOrder) from ListCode where ListCode = 37")
		' The new code is max plus one, so codes stay unique in the list: codes 1 to 5 give 6, and
		' an empty list, whose Max is null, gives 1. ListOrder is found the same way, so the group
		' goes last.
		DBExecute("Insert into ListCode (ListCode, Code, LanguageCode, Description, SubList, [Default], Conversion, [Locked], ListOrder) Values (37, ?, 0, ?, 0, ?, 0, ?, ?)", _
			If(IsDBNull(T.Rows(0)(0)), 1, T.Rows(0)(0) + 1), Name, False, False, If(IsDBNull(T.Rows(0)(1)), 1, T.Rows(0)(1) + 1))
		RefreshCategories()
	End Sub

	Private Sub PBEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBEdit.Click
		Dim D As CDesc = LBCategories.SelectedItem, Name As String
		If D Is Nothing Then
			MsgBox("Select a Client Group to change it.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		Name = AskName(D.Description)
		If Name = "" Then Exit Sub
		' The update has no LanguageCode condition, so every language's row with this code is
		' renamed.
		DBExecute("Update ListCode set Description = ? where ListCode = 37 and Code = ?", Name, D.Id)
		RefreshCategories()
	End Sub

	Private Sub PBDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDelete.Click
		Dim D As CDesc = LBCategories.SelectedItem
		If D Is Nothing Then
			MsgBox("Select a Client Group to delete it.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		If MsgBox("Are you sure you want to delete the Client Group " & D.Description & "?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
			' This removes the code's rows in every language.
			DBExecute("Delete from ListCode where ListCode = 37 and Code = ?", D.Id)
			RefreshCategories()
		End If
	End Sub

	Private Sub PBDone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDone.Click
		Close()
	End Sub

	Private Sub PBHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBHelp.Click
		AppHelp(Me, "Client_Groups.htm", "B")
	End Sub

End Class
