''' <summary>
''' Lists foods from a database and lets administrators add, copy, edit or delete them. Loading the
''' form fills the source checklist from registry settings and the category list from FoodGroups.
''' PBSearch_Click builds a filtered query into the shared DsFoods recordset and puts one
''' description per row into LBFoods in the same order. The copy, edit and delete handlers locate
''' the selected food by walking DsFoods to the list's SelectedIndex, so they depend on that order
''' and on a search having run. Each change re-runs the search when the search box has text, and
''' otherwise only clears the list.
''' </summary>
Friend Class FmFoodList
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Filled by PBSearch_Click; its row order must match LBFoods item order, because other
	''' handlers find the selected food by position.
	''' </summary>
	Dim DsFoods As New CADORecordset
	Dim DsCategories As New CADORecordset
	
	
	Private Sub FmFoodList_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Dim Sql As String
		' The category button shows only when the Master registry value is exactly "True".
		If GetReg("Master", "False") = "True" Then
			PBCategory.Visible = True
		Else
			PBCategory.Visible = False
		End If
		CMSearch.SelectedIndex = 0
		Me.CmDatabase.Items.Add("USDA", "USDA")
		' Item indexes 0 to 6 follow the order of the Add calls, so adding or reordering items
		' means changing these indexes. Each source reads its own registry key and default;
		' Favorites is always checked.
		CmDatabase.Items.Item(0).CheckState = IIf(GetReg("USDA", "True") = "True", CheckState.Checked, CheckState.Unchecked)
		CmDatabase.Items.Add("Canada", "Canada")
		CmDatabase.Items.Item(1).CheckState = IIf(GetReg("Canada", "False") = "True", CheckState.Checked, CheckState.Unchecked)
		CmDatabase.Items.Add("Australia", "Australia")
		CmDatabase.Items.Item(2).CheckState = IIf(GetReg("Australia", "False") = "True", CheckState.Checked, CheckState.Unchecked)
		CmDatabase.Items.Add("ElteTo", "ElteTo")
		CmDatabase.Items.Item(3).CheckState = IIf(GetReg("ElteTo", "True") = "True", CheckState.Checked, CheckState.Unchecked)
		CmDatabase.Items.Add("User", "User")
		CmDatabase.Items.Item(4).CheckState = IIf(GetReg("UserDatabase", "True") = "True", CheckState.Checked, CheckState.Unchecked)
		CmDatabase.Items.Add("Favorites", "Favorites")
		CmDatabase.Items.Item(5).CheckState = CheckState.Checked
		CmDatabase.Items.Add("United Kingdom", "United Kingdom")
		CmDatabase.Items.Item(6).CheckState = IIf(GetReg("UnitedKingdom", "False") = "True", CheckState.Checked, CheckState.Unchecked)
		' The union adds a row with GroupId 0 labelled '<All>', which PBSearch_Click treats as no
		' category filter. It comes from rows with GroupId 100, so it appears only if such a row
		' exists. "order by 2" sorts on Description.
		Sql = "Select GroupId, Description from FoodGroups Union All Select 0, '<All>' from FoodGroups where "
		Sql = Sql & "GroupId = 100 order by 2 "
		DsCategories.Open(Sql, DB)
		CmCategory.DataSource = DsCategories.DataTable
		CmCategory.DisplayMember = "Description"

	End Sub
	
	Private Sub EnFood_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnFood.Enter
		' Selects all existing text on entry, so typing replaces the previous search.
		EnFood.SelectionStart = 0
		EnFood.SelectionLength = Len(EnFood.Text)
	End Sub
	
	Private Sub LBFoods_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LBFoods.DoubleClick
		PBEditFood_Click(PBEditFood, New System.EventArgs())
	End Sub
	
	Private Sub PBAddFood_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddFood.Click
		Dim frm As FmAddFood
		
		' Repeats the add dialog only when it returns a nonzero FoodId and the Master value isn't
		' "False", so a master user can enter several foods in a row. Admin rights are checked on
		' every pass.
		Do 
			If Not Security.IsAdmin Then
				MsgBox("Only Administrative users may add foods.")
				Exit Sub
			End If
			
			frm = New FmAddFood
			frm.FoodId = 0
			frm.FoodCode = ""
			frm.ShowDialog(Me)
			If frm.FoodId = 0 Then Exit Do
			If GetReg("Master", "False") = "False" Then
				Exit Do
			End If
		Loop 
		If Len(EnFood.Text) > 0 Then
			PBSearch_Click(PBSearch, New System.EventArgs())
		Else
			LBFoods.Items.Clear()
		End If
	End Sub
	
	Private Sub PBCopyFood_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCopyFood.Click
		Dim DsTemp As CADORecordset
		Dim Sql As String
		Dim NewDesc As String
		Dim FoodId As Short
		
		DsTemp = New CADORecordset
		
		If Not Security.IsAdmin Then
			MsgBox("Only Administrative users may copy foods.")
			Exit Sub
		End If
		If LBFoods.SelectedIndex = -1 Then
			MsgBox("A food must be selected to copy.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		
		' Moves the cursor to the selected row: index 3 means MoveFirst and then three MoveNext
		' calls.
		DsFoods.MoveFirst()
		For i As Integer = 1 To LBFoods.SelectedIndex
			DsFoods.MoveNext()
		Next
		NewDesc = InputBox("Enter the name for the new food:", "Copy Food", DsFoods.Fields("Description").Value)
		If NewDesc = "" Then Exit Sub
		' Get the FoodId for the new food.
		Sql = "Select max(FoodId) from Food where FoodCode = 'U'"
		DsTemp.Open(Sql, DB)
		If IsDBNull(DsTemp.Fields(0).Value) Then
			FoodId = 1
		Else
			FoodId = DsTemp.Fields(0).Value + 1
		End If
		DsTemp.Close()
		' copy the food.
		Sql = "Insert Into Food (FoodId, FoodCode, GroupId, Description, DefaultWeightId, DefaultWeightAmt, Manufacturer) Values ("
		Sql = Sql & CStr(FoodId) & ", 'U', " & CStr(DsFoods.Fields("GroupId").Value) & ", '"
		Sql = Sql & Replace(NewDesc, "'", "''") & "', "
		Sql = Sql & DsFoods.Fields("DefaultWeightId").value & ", "
		' Numbers are written in invariant culture so the SQL text uses a period for decimals
		' whatever the machine's locale.
		Sql = Sql & Convert.ToString(DsFoods.Fields("DefaultWeightAmt").value, System.Globalization.CultureInfo.InvariantCulture)
		' Appending "" turns a null Manufacturer into an empty string before single quotes are
		' doubled.
		Sql = Sql & ", '" & Replace(DsFoods.Fields("Manufacturer").value & "", "'", "''") & "') "
		DC.Execute(Sql)
		
		' Copies every serving weight of the source food, using the source's FoodId and FoodCode,
		' to the new 'U' food.
		Sql = "Select WeightId, Amount, Description, Grams from FoodWeight where FoodId = "
		Sql = Sql & DsFoods.Fields("FoodId").Value & " and FoodCode = '"
		Sql = Sql & DsFoods.Fields("FoodCode").Value & "' "
		DsTemp.Open(Sql, DB)
		
		Do While Not (DsTemp.EOF)
			Sql = "Insert Into FoodWeight (FoodId, FoodCode, WeightId, Amount, Description, "
			Sql = Sql & "Grams) Values (" & CStr(FoodId) & ", 'U', "
			Sql = Sql & DsTemp.Fields("WeightId").Value
			Sql = Sql & ", " & Convert.ToString(DsTemp.Fields("Amount").Value, System.Globalization.CultureInfo.InvariantCulture)
			Sql = Sql & ", '" & Replace(DsTemp.Fields("Description").Value & "", "'", "''") & "', "
			Sql = Sql & Convert.ToString(DsTemp.Fields("Grams").Value, System.Globalization.CultureInfo.InvariantCulture) & ")"
			DC.Execute(Sql)
			DsTemp.MoveNext()
		Loop 
		DsTemp.Close()
		' Copies the nutrient values in the same way, so the new food matches the source food.
		Sql = "Select NutId, Value from FoodNutDef where FoodId = " & DsFoods.Fields("FoodId").Value
		Sql = Sql & " and FoodCode = '" & DsFoods.Fields("FoodCode").Value & "' "
		DsTemp.Open(Sql, DB)
		Do While Not DsTemp.EOF
			Sql = "Insert Into FoodNutDef (FoodId, FoodCode, NutId, [Value]) Values (" & CStr(FoodId)
			Sql = Sql & ", 'U', " & CStr(DsTemp.Fields("NutId").Value)
			Sql = Sql & ", " & Convert.ToString(DsTemp.Fields("Value").Value, System.Globalization.CultureInfo.InvariantCulture) & ")"
			DC.Execute(Sql)
			DsTemp.MoveNext()
		Loop 
		DsTemp.Close()
		If Len(EnFood.Text) > 0 Then
			PBSearch_Click(PBSearch, New System.EventArgs())
		Else
			LBFoods.Items.Clear()
		End If
	End Sub
	
	Private Sub PBDeleteFood_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDeleteFood.Click
		Dim DsTemp As CADORecordset
		Dim Sql As String
		
		DsTemp = New CADORecordset
		
		If Not Security.IsAdmin Then
			MsgBox("Only Administrative users may delete foods.")
			Exit Sub
		End If
		If LBFoods.SelectedIndex <> -1 Then
			If MsgBox("If you delete this food you will not be able to restore it. Are you sure you want to delete the food?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
				DsFoods.MoveFirst()
				For i As Integer = 1 To LBFoods.SelectedIndex
					DsFoods.MoveNext()
				Next
				' Refuses deletion while PlanFood still refers to the food, so no meal or plan is
				' left pointing at a missing food.
				Sql = "Select PlanId from PlanFood where FoodId = " & CStr(DsFoods.Fields("FoodId").Value)
				Sql = Sql & " and FoodCode = '" & DsFoods.Fields("FoodCode").Value & "'"
				DsTemp.Open(Sql, DB)
				If DsTemp.RecordCount > 0 Then
					DsTemp.Close()
					MsgBox("Unable to delete food it is used in a Meal and/or Meal Plan. It must first be removed from all Meal Plans and Meals.", MsgBoxStyle.OkOnly, Security.Title)
					Exit Sub
				End If
				DsTemp.Close()
				' Deletes the food row, then its weights and nutrient values. The key is read from
				' DsFoods each time, so the cursor must not move between these calls.
				DC.Execute("Delete from Food where FoodId = " & CStr(DsFoods.Fields("FoodId").Value) & " and FoodCode = '" & DsFoods.Fields("FoodCode").Value & "'")
				DC.Execute("Delete from FoodWeight where FoodId = " & CStr(DsFoods.Fields("FoodId").Value) & " and FoodCode = '" & DsFoods.Fields("FoodCode").Value & "'")
				DC.Execute("Delete from FoodNutDef where FoodId = " & CStr(DsFoods.Fields("FoodId").Value) & " and FoodCode = '" & DsFoods.Fields("FoodCode").Value & "'")
				If Len(EnFood.Text) > 0 Then
					PBSearch_Click(PBSearch, New System.EventArgs())
				Else
					LBFoods.Items.Clear()
				End If
			End If
		Else
			MsgBox("A food must be selected to delete it.", MsgBoxStyle.OkOnly, Security.Title)
		End If
	End Sub
	
	''' <summary>
	''' Also runs on a list double-click. FmAddFood opens in edit mode when given an existing FoodId
	''' and FoodCode, while PBAddFood_Click passes 0 and "".
	''' </summary>
	Private Sub PBEditFood_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBEditFood.Click
		Dim Frmadd As FmAddFood
		If LBFoods.SelectedIndex = -1 Then
			MsgBox("A food must be selected to edit it.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		Frmadd = New FmAddFood
		DsFoods.MoveFirst()
		For i As Integer = 1 To LBFoods.SelectedIndex
			DsFoods.MoveNext()
		Next
		Frmadd.FoodId = DsFoods.Fields("FoodId").Value
		Frmadd.FoodCode = DsFoods.Fields("FoodCode").Value
		Frmadd.ShowDialog(Me)
		' Refreshes the list after the dialog closes so edits show up; with no search text the
		' list is only cleared.
		If Len(EnFood.Text) > 0 Then
			PBSearch_Click(PBSearch, New System.EventArgs())
		Else
			LBFoods.Items.Clear()
		End If

	End Sub
	
	Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
		AppHelp(Me, "Editing_Foods.htm", "N")
	End Sub
	
	Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
		Me.Close()
	End Sub
	
	
	Private Sub PBSearch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBSearch.Click
		Dim Drv As DataRowView
		Dim Sql As String
		Dim Favorites As Boolean
		Dim it As Infragistics.Win.ValueListItem
		
		Favorites = False
		' Writes the cleaned text back to the box, so the box shows the text actually searched.
		EnFood.Text = DeQuote(EnFood.Text, False)
		EnFood.Text = RemoveS(EnFood.Text)
		LBFoods.Items.Clear()
		Sql = "Select FoodId, FoodCode, GroupId, Description, DefaultWeightId, DefaultWeightAmt, Manufacturer from Food where "
		Sql = Sql & "(Food.FoodCode in ("
		' Each checked source adds its FoodCode letter. The match is on DisplayText, so it must
		' stay the same as the names added in FmFoodList_Load.
		For Each it In Me.CmDatabase.CheckedItems
			Select Case it.DisplayText
				Case "USDA"
					Sql = Sql & "'F', "
				Case "Canada"
					Sql = Sql & "'C', "
				Case "Australia"
					Sql = Sql & "'A', "
				Case "ElteTo"
					Sql = Sql & "'E', "
				Case "User"
					Sql = Sql & "'U', "
				Case "Favorites"
					Favorites = True
				Case "United Kingdom"
					Sql = Sql & "'K', "
			End Select
		Next it
		' With no source checked, the SQL still ends with "(", and cutting 18 characters removes
		' "Food.FoodCode in (" to leave "where (". Otherwise the trailing ", " becomes ") ". For
		' example, USDA and User give "in ('F', 'U') ".
		If Sql.Substring(Sql.Length - 1) = "(" Then
			Sql = Sql.Substring(0, Sql.Length - 18)
		Else
			Sql = Sql.Substring(0, Sql.Length - 2) & ") "
		End If
		' Favorites are ORed with the source list. With nothing checked, "1 = 0" closes the
		' bracket and returns no rows.
		If Favorites Then
			If Sql.Substring(Sql.Length - 1) = "(" Then
				Sql = Sql & "Favorite = True) "
			Else
				Sql = Sql & "or Favorite = True) "
			End If
		ElseIf Sql.Substring(Sql.Length - 1) = "(" Then
			Sql = Sql & "1 = 0) "
		Else
			Sql = Sql + ") "
		End If
		Drv = CmCategory.SelectedItem
		' GroupId 0 is the '<All>' row, so no group filter is added for it.
		If Drv.Item("GroupId") <> 0 Then
			Sql = Sql & "and GroupId = " & Drv.Item("GroupId").ToString
			Sql = Sql & " "
		End If
		If Len(Trim(EnFood.Text)) > 0 Then
			' Index 0 matches all words through SQLLike, index 1 matches descriptions starting
			' with the text, and any other index matches the text anywhere.
			If CMSearch.SelectedIndex = 0 Then 'Contains All Words
				Sql = Sql & " and " & SQLLike("Food.Description", EnFood.Text)
			ElseIf CMSearch.SelectedIndex = 1 Then
				Sql = Sql & " and Description like '"
				Sql = Sql & Trim(EnFood.Text) & "%' "
			Else
				Sql = Sql & " and Description like '%"
				Sql = Sql & Trim(EnFood.Text) & "%' "
			End If
		End If
		Sql = Sql & " order by Description"
		DsFoods.Open(Sql, DB)
		' Adds one list item per row in query order, which is what makes the positional lookups in
		' the other handlers work.
		Do While Not (DsFoods.EOF)
			LBFoods.Items.Add(DsFoods.Fields("Description").Value)
			DsFoods.MoveNext()
		Loop 
		If DsFoods.RecordCount = 0 Then
			MsgBox("No Foods with this criteria found.", MsgBoxStyle.OkOnly, Security.Title)
		End If
		' Puts focus back on the search text with all of it selected, ready for the next search.
		EnFood.Focus()
		EnFood.SelectionStart = 0
		EnFood.SelectionLength = Len(EnFood.Text)
	End Sub

	''' <summary>
	''' Opens the category dialog. Its button is visible only for master users, as set in
	''' FmFoodList_Load.
	''' </summary>
	Private Sub PBCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCategory.Click
		Dim frm As FmSetCategory

		frm = New FmSetCategory
		frm.ShowDialog(Me)

	End Sub
End Class
