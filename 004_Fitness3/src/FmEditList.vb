' Adds a new item to, or edits an existing item of, the ListCode list chosen by ListCode, always
' for LanguageCode 0. The caller sets ListCode and Code before the form loads. Load fills the
' sub-list combo from DsSubList and leaves that recordset open. PBOk_Click reuses it to turn the
' chosen description back into a code, then builds and executes an INSERT or UPDATE. Both OK and
' Cancel close the recordset.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class FmEditList
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Stays open from Load until Cancel or a successful OK, because OK walks it again to map the
	''' combo text to a Code.
	''' </summary>
	Dim DsSubList As New CADORecordset
	Public ListCode As Short
	''' <summary>
	''' -1 selects add mode; any other value is the Code of the item being edited.
	''' </summary>
	Public Code As Short = - 1

	Private Sub FmEditList_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim DsList As CADORecordset
        DsList = New CADORecordset
        Dim SQLStr As String
        Dim SubListIndex As Short

		' Lists themselves are the rows of list 0, and the current list is excluded so it cannot
		' be picked as its own sub-list.
		SQLStr = "Select Code, Description from ListCode where ListCode = 0 and "
		SQLStr = SQLStr & "LanguageCode = 0 and Code <> " & ListCode
		
		DsSubList.Open(SQLStr, DB)
		
		' Index 0 stands for a SubList value of 0.
		CmSubList.Items.Add("<none>")
		Do While Not DsSubList.EOF
			CmSubList.Items.Add(DsSubList.Fields("Description").Value)
			DsSubList.MoveNext()
		Loop 
		
		If Code = - 1 Then
			Text = "Add New List Item:"
			CmSubList.SelectedIndex = 0
		Else
			Text = "Edit List Item:"
			
			SQLStr = "Select Description, Code, Conversion, SubList from ListCode "
			SQLStr = SQLStr & "where ListCode = " & ListCode & " and Code = "
			SQLStr = SQLStr & Code & " and LanguageCode = 0"
			DsList.Open(SQLStr, DB)
			
			EnDescription.Text = DsList.Fields("Description").Value
			EnConversion.Text = DsList.Fields("Conversion").Value
			
			If DsList.Fields("SubList").Value = 0 Then
				CmSubList.SelectedIndex = 0
			Else
				DsSubList.MoveFirst()
				' First find the stored sub-list row by Code, then find its combo position by
				' description, since the combo holds only text.
				Do While DsSubList.Fields("Code").Value <> DsList.Fields("SubList").Value
					DsSubList.MoveNext()
				Loop 
				
				SubListIndex = 0
				Do While CmSubList.Items.Item(SubListIndex).ToString <> DsSubList.Fields("Description").Value
					SubListIndex = SubListIndex + 1
				Loop 
				CmSubList.SelectedIndex = SubListIndex
			End If
			DsList.Close()
		End If

    End Sub

    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
        DsSubList.Close()
		Me.Close()
	End Sub

    Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
        If Code = -1 Then
            AppHelp(Me, "List_AddItems.htm", "F")
        Else
            AppHelp(Me, "Lists_Items_Edit.htm", "F")
        End If
    End Sub
	
	Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
		Dim DsList As CADORecordset
        DsList = New CADORecordset
		Dim NewCode As Short
		Dim SQLStr As String
		Dim NewConversion As Double
		Dim NewSubListCode As Short
		
		EnDescription.Text = DeQuote(EnDescription.Text, False)
		If Len(VB.Trim(EnDescription.Text)) < 1 Then
			MsgBox("Enter a Description for the list item.", MsgBoxStyle.OkOnly, Security.Title) 
			EnDescription.Focus()
			Exit Sub
		End If
		
		' A blank entry is stored as 0, while non-numeric text is rejected.
		If Not IsNumber(EnConversion.Text) Then
			If Len(VB.Trim(EnConversion.Text)) > 0 Then
				MsgBox("Conversion must be blank or numeric.", MsgBoxStyle.OkOnly, Security.Title) 
				EnConversion.Focus()
				Exit Sub
			Else
				NewConversion = 0
			End If
		Else
			NewConversion = CDbl(EnConversion.Text)
		End If
		
		If CmSubList.SelectedItem = "<none>" Then
			NewSubListCode = 0
		Else
			DsSubList.MoveFirst()
			' If two lists share a description, the first matching row's Code is used.
			Do While DsSubList.Fields("Description").Value <> CmSubList.SelectedItem
				DsSubList.MoveNext()
			Loop 
			NewSubListCode = DsSubList.Fields("Code").Value
		End If
		
		If Code = - 1 Then
			SQLStr = "Select Max(Code) from ListCode where ListCode = " & ListCode
			SQLStr = SQLStr & " and LanguageCode = 0"
			DsList.Open(SQLStr, DB)
			
			' An empty list gives NULL, so its first item gets code 1; codes 1, 2 and 5 give 6.
			If IsDBNull(DsList.Fields(0).Value) Then
				NewCode = 1
			Else
				NewCode = DsList.Fields(0).Value + 1
			End If
			DsList.Close()
			
			SQLStr = "Insert into ListCode ([ListCode], Code, LanguageCode, Description, Sublist, "
			SQLStr = SQLStr & "[Default], Conversion, [Locked]) Values (" & ListCode & ", "
			SQLStr = SQLStr & NewCode & ", 0, '" & VB.Trim(EnDescription.Text) & "', "
			' Str always writes a period as the decimal point, so 2.5 becomes " 2.5" whatever the
			' locale.
			SQLStr = SQLStr & NewSubListCode & ", 0, " & Str(NewConversion) & ", 0)"
		Else
			SQLStr = "Update ListCode Set Description = '" & VB.Trim(EnDescription.Text) & "', "
			SQLStr = SQLStr & "SubList = " & NewSubListCode & ", Conversion = "
			SQLStr = SQLStr & Str(NewConversion) & " where ListCode = " & ListCode
			SQLStr = SQLStr & " and Code = " & Code & " and LanguageCode = 0"
		End If
		
		DC.Execute(SQLStr)
		DsSubList.Close()
		
		Me.Close()
	End Sub
End Class
