' Lets the user manage the list of trainer and administrator accounts and the user license that
' caps how many may exist. On load the list box is filled from a recordset that stays open, and
' the license count is read from a stored key. Edit and Delete find the selected account by
' walking that same recordset to the list position. The license count then limits Add, and
' IsOnlyAdmin stops the last administrator from being removed. After any add, edit or delete, the
' list and the recordset are reloaded.
Option Strict Off
Option Explicit On
Friend Class FmMaintainTrainer
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Kept open after GetTrainers and shared by the click handlers, whose record order matches the
	''' list box order row for row.
	''' </summary>
	Dim DsTrainers As New CADORecordset
	''' <summary>
	''' User cap that PBAdd_Click checks against the number of listed accounts; it falls back to 1
	''' when no valid key is found.
	''' </summary>
	Dim Licenses As Short
	
	
	Private Sub FmMaintainTrainer_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		Dim Dsmv As New CADORecordset
		Dim LicenseKey As String
		Dim users As Short
		Dim sql As String
		
		
		GetTrainers()
		
		LicenseKey = GetReg("Trainers", "")
		sql = "Select Description from ListCode where ListCode = 32 and Code = 0"
		Dsmv.Open(sql, DB)
		'UPGRADE_WARNING: Couldn't resolve default property of object Dsmv.Fields(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		LicenseKey = Dsmv.Fields(0).Value
		Dsmv.Close()
		If LicenseKey = "" Then
			LLicense.Text = "This copy of " & Security.Title & " is Licensed to have 1 User."
			Licenses = 1
			Exit Sub
		End If
		' DecryptUsers turns the key into a user count, and a result of zero or less counts as an
		' invalid key.
		users = Security.DecryptUsers(LicenseKey)
		If users <= 0 Then
			MsgBox("Invalid User Code." & vbCrLf & " Please contact ElteTo Systems technical support at support@bioexsystems.com.")
			Licenses = 1
			Exit Sub
		End If
		LLicense.Text = "This copy of " & Security.Title & " is licensed to have " & users & " Users."
		Licenses = users
		
	End Sub
	
	Private Sub PBAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAdd.Click
		Dim Dialog As New FmNewPract
		' Only listed accounts count, so with Licenses = 3 and three names shown, Add is refused.
		If LBTrainers.Items.Count >= Licenses Then
			MsgBox("You must purchase additional User Licenses in order to add a new User.", , Security.Title)
			Exit Sub
		End If
		Dialog.ShowDialog(Me)
		GetTrainers()
	End Sub
	
	Private Sub PBAddTrainer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddTrainer.Click
		Dim temp1 As String
		Dim sql As String
		Dim users As Short
		Dim i As Short
		Dim buffer As String
		
		buffer = ""
		temp1 = InputBox("Please enter the User License:", Security.Title, "")
		If temp1 = "" Then Exit Sub
		' Removes dashes from the entered key, so "AB-CD-EF" becomes "ABCDEF" before it is decoded
		' and stored.
		For i = 1 To Len(temp1)
			If Mid(temp1, i, 1) <> "-" Then
				buffer = buffer & Mid(temp1, i, 1)
			End If
		Next i
		temp1 = buffer
		users = Security.DecryptUsers(temp1)
		' Only a result of exactly zero is rejected here.
		If users = 0 Then
			MsgBox("Invalid User License Code, please try again.")
			Exit Sub
		End If
		
		SetReg("Trainers", Trim(temp1))

		'set the system store
		sql = "Delete from ListCode where ListCode = 32 and Code = 0"
		DC.Execute(sql)
		sql = "Insert Into ListCode (ListCode, Code, LanguageCode, Description) Values ("
		sql = sql & "32, 0, 0, '" & Replace(Trim(temp1), "'", "''") & "')"
		DC.Execute(sql)
		
		If users = 1 Then
			LLicense.Text = "This copy of " & Security.Title & " is licensed to have 1 User."
			Licenses = 1
		Else
			LLicense.Text = "This copy of " & Security.Title & " is licensed to have " & users & " Users."
			Licenses = users
		End If
		
	End Sub
	
	''' <summary>
	''' Reopens DsTrainers and refills the list box in the same order, by name, with only types A
	''' and U and codes above 1, so list index n matches record n.
	''' </summary>
	Function GetTrainers() As Boolean
		Dim sql As String
		sql = "Select Practitioner_Name, Practitioner_Code, PractitionerPassword, "
		sql = sql & "PractitionerLogin, PractitionerType from Practitioner where "
		sql = sql & "PractitionerType in ('A','U') and Practitioner_Code > 1 "
		sql = sql & "order by Practitioner_Name"
		DsTrainers.Open(sql, DB)
		LBTrainers.Items.Clear()
		Do Until DsTrainers.EOF
			'UPGRADE_WARNING: Couldn't resolve default property of object IIf(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
			'UPGRADE_WARNING: Couldn't resolve default property of object DsTrainers.Fields(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			LBTrainers.Items.Add(DsTrainers.Fields("Practitioner_Name").Value & " (" & IIf(DsTrainers.Fields("PractitionerType").Value = "A", "Administrator)", "User)"))
			DsTrainers.MoveNext()
		Loop 
		GetTrainers = True
	End Function
	
	Private Sub PBDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDelete.Click
		Dim Dsondel As New CADORecordset
		Dim DBM As String
		Dim sql As String
		Dim practcode As Short
		Dim i As Short
		
		If LBTrainers.SelectedIndex = -1 Then
			MsgBox(("Select a User to delete."), , Security.Title)
			Exit Sub
		End If
		
		'check if same directory as DBMaker Install
		'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		DBM = GetSetting("Management Maker", "ManagementMaker", "DBMPath", "")
		' When the stored Management Maker path matches DBMPath, case ignored, user changes must
		' be made in that tool instead.
		If UCase(DBM) = UCase(DBMPath) Then
			MsgBox("Unable to delete users from " & Security.Title & ", use Management Maker to delete the user.", , Security.Title)
			Exit Sub
		End If
		DsTrainers.MoveFirst()
		' Moves to the selected record. For example, SelectedIndex 2 means two MoveNext calls,
		' which lands on the third record.
		For i = 0 To LBTrainers.SelectedIndex - 1
			DsTrainers.MoveNext()
		Next 
		practcode = DsTrainers.Fields("Practitioner_Code").Value
        ' The code and type are read before IsOnlyAdmin runs, because that function moves the
        ' shared cursor.
        If IsOnlyAdmin(practcode, DsTrainers.Fields("PractitionerType").Value) Then
            MsgBox(("Unable to delete, there must be at least one Administrative User. Set another user to be an Adminstrative User."), , Security.Title)
            Exit Sub
        End If

		If MsgBoxResult.No = MsgBox(("Are you sure you wish to delete the User?"), MsgBoxStyle.YesNo, Security.Title) Then Exit Sub
		
		'check for clients
        sql = "Select Count(Practitioner_Code) from Client where Practitioner_Code = "
		sql = sql & practcode
		Dsondel.Open(sql, DB)
		' A user who still owns clients cannot be deleted, because that would leave the clients
		' without a practitioner.
		If Dsondel.Fields(0).Value > 0 Then
			MsgBox(("Unable to delete User because they have clients. Go to the Client Search screen and associate the clients to another User."), , Security.Title)
			Dsondel.Close()
			Exit Sub
		End If
		Dsondel.Close()
		
		'delete practitioner
		sql = "Delete from Practitioner where Practitioner_Code = " & practcode
		DC.Execute(sql)
		
		GetTrainers()
	End Sub
	
	Private Sub PBDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDone.Click
		Me.Close()
	End Sub
	
	Private Sub PBEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBEdit.Click
		Dim Dialog As New FmNewPract
		Dim DBM As String
		Dim i As Short
		
		If LBTrainers.SelectedIndex = -1 Then
			MsgBox(("Select a User in order to edit."), , Security.Title)
			Exit Sub
		End If
		
		'check if same directory as DBMaker Install
		'UPGRADE_WARNING: Couldn't resolve default property of object GetSetting(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		DBM = GetSetting("Management Maker", "ManagementMaker", "DBMPath", "")
		If UCase(DBM) = UCase(DBMPath) Then
			MsgBox("Unable to edit users from " & Security.Title & ", use Management Maker to edit the user.", , Security.Title)
			Exit Sub
		End If
		DsTrainers.MoveFirst()
		For i = 0 To LBTrainers.SelectedIndex - 1
			DsTrainers.MoveNext()
		Next 
		Dialog.PractitionerCode = DsTrainers.Fields("Practitioner_Code").Value
        ' Both arguments are evaluated before IsOnlyAdmin moves the cursor, so they come from the
        ' selected record.
        Dialog.OnlyAdmin = IsOnlyAdmin(DsTrainers.Fields("Practitioner_Code").Value, DsTrainers.Fields("PractitionerType").Value)
		Dialog.ShowDialog()
		GetTrainers()
	End Sub
	
	''' <summary>
	''' Returns True only when PracType is "A" and exactly one "A" appears in DsTrainers. The loop
	''' stops at the second administrator it finds, so for the types A, U, A the count reaches 2 and
	''' the result is False. The cursor is left at that record or at EOF.
	''' </summary>
	Function IsOnlyAdmin(ByRef Code As Short, ByRef PracType As String) As Boolean
		Dim admins As Short
		If PracType <> "A" Then
			IsOnlyAdmin = False
			Exit Function
		End If
		DsTrainers.MoveFirst()
		Do Until DsTrainers.EOF
			If DsTrainers.Fields("PractitionerType").value = "A" Then admins = admins + 1
			If admins > 1 Then Exit Do
			DsTrainers.MoveNext()
		Loop 
		If admins = 1 Then
			IsOnlyAdmin = True
		Else
			IsOnlyAdmin = False
		End If
		
	End Function
	
	Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
        ' Shows the "Add_Trainer.htm" topic through AppHelp with this form as its owner.
        AppHelp(Me, "Add_Trainer.htm", "F")
	End Sub
End Class
