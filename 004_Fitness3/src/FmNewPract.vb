Option Strict Off
Option Explicit On

''' <summary>
''' Dialog for adding a trainer or editing an existing one; the caller sets PractitionerCode (and
''' OnlyAdmin) before showing it, and on a successful insert it can read the new code back from
''' PractitionerCode.
''' </summary>
Friend Class FmNewPract
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' A positive value is the Practitioner_Code of an existing record to edit; after a successful
	''' insert it holds the newly assigned code.
	''' </summary>
	Public PractitionerCode As Short = -100 ' = -99 if new; -100 if this PC already designated by user
    Public OnlyAdmin As Boolean = False ' Pass when PractitionerCode > 0
    ''' <summary>
    ''' Set by every text and radio-button handler, cleared at the end of Load and after a save, and
    ''' read by FormClosing to decide whether to ask about losing edits.
    ''' </summary>
    Private Changed As Boolean

	Private Sub EnFullName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnFullName.TextChanged
        Changed = True
	End Sub
	
	Private Sub EnPassword_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnPassword.TextChanged
        Changed = True
	End Sub
	
	Private Sub EnUserId_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnUserId.TextChanged
        Changed = True
	End Sub
	
	Private Sub FmNewPract_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim RsTP As New CADORecordset
        Dim SQL As String
        ' With -99 the role is forced to Administrator and Frame1 and Label5 are hidden, so the
        ' first trainer cannot be made an ordinary user.
        If PractitionerCode = -99 Then
            RBAdministrator.Checked = True
            Frame1.Visible = False
            Label5.Visible = False
        ElseIf PractitionerCode = -100 Then
            RBUser.Checked = True
        Else
            ' Only a positive code reaches this branch; the stored password fills both password
            ' boxes so the verification check passes unless the user edits one of them.
            SQL = "Select Practitioner_Name, PractitionerType, PractitionerPassword, "
            SQL = SQL & "PractitionerLogin, Question from Practitioner where "
            SQL = SQL & "Practitioner_Code = " & PractitionerCode.ToString
            RsTP.Open(SQL, DB)
            EnFullName.Text = RsTP.Fields("Practitioner_Name").Value
            EnUserId.Text = RsTP.Fields("PractitionerLogin").Value
            EnPassword.Text = RsTP.Fields("PractitionerPassword").Value
            EnPassword2.Text = RsTP.Fields("PractitionerPassword").Value
            EnQuestion.Text = RsTP.Fields("Question").Value
            ' Only "A" counts as administrator; any other stored type shows as User.
            If RsTP.Fields("PractitionerType").Value = "A" Then
                RBAdministrator.Checked = True
            Else
                RBUser.Checked = True
            End If
            RsTP.Close()
        End If
        ' Filling the boxes above fires the TextChanged handlers, so the flag is reset here or
        ' every edit session would start out "changed".
        Changed = False
	End Sub
	
	Private Sub FmNewPract_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' While the code is still -99 closing is always cancelled; only a successful insert in
        ' PBOk_Click changes the code, so the form cannot be dismissed until a trainer is saved.
        If PractitionerCode = -99 Then
            MsgBox("Trainer information must be entered.", MsgBoxStyle.OkOnly, Security.Title)
            eventArgs.Cancel = True
        End If
        If Changed Then
            If MsgBox("Are you sure you want to exit without saving changes?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then
                eventArgs.Cancel = True
            End If
        End If
	End Sub
	
	Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
		Me.Close()
	End Sub
	
	Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
		' Both -99 and -100 are treated as add mode for help purposes.
		If PractitionerCode < 0 Then
			AppHelp(Me, "Add_Trainer.htm", "F")
		Else
			AppHelp(Me, "Edit_Trainers.htm", "F")
		End If
	End Sub
	
	Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOK.Click
        Dim RsTP As New CADORecordset
        Dim NewPCode As Short
        Dim SQL As String

        ' The cleaned values are written back into the boxes, so the user sees them if validation
        ' then fails; the password is not passed through DeQuote, and its apostrophes are doubled
        ' in the SQL instead.
        EnUserId.Text = DeQuote(EnUserId.Text)
        EnQuestion.Text = DeQuote(EnQuestion.Text)
        EnFullName.Text = DeQuote(EnFullName.Text)

        ' Checks run in this order and only the first failure is reported, leaving the form open;
        ' space checks use trimmed text, so leading and trailing spaces are allowed.
        If Len(Trim(EnUserId.Text)) < 1 Then
            MsgBox("A User Id must be entered.", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf InStr(1, Trim(EnUserId.Text), " ") Then
            MsgBox("The User Id must not have spaces in the middle.", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf InStr(1, Trim(EnPassword.Text), " ") Then
            MsgBox("The Password must not have spaces in the middle.", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf Len(Trim(EnPassword.Text)) < 1 Then
            MsgBox("A Password must be entered.", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf Len(Trim(EnPassword2.Text)) < 1 Then
            MsgBox("A Verification Password must be entered.", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf Len(Trim(EnQuestion.Text)) < 1 Then
            MsgBox("A Password Reminder Question must be entered.")
        ElseIf Len(Trim(EnFullName.Text)) < 1 Then
            MsgBox("A Name must be entered.", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf Trim(EnPassword.Text) <> Trim(EnPassword2.Text) Then
            MsgBox("Password and Verification Password must match.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            ' Every code above -99, including -100, takes the update branch; only -99 inserts a
            ' new row.
            If PractitionerCode > -99 Then
                ' OnlyAdmin is set by the caller; it stops the last administrator from being
                ' demoted to User.
                If OnlyAdmin And RBUser.Checked Then
                    MsgBox(Security.Title & " requires that one user is an Administrator. Change another user to Administrator before changing this user.", MsgBoxStyle.OkOnly, Security.Title)
                    Exit Sub
                End If
                ' Logins are compared upper-cased and this record's own code is excluded, so
                ' saving with an unchanged User Id does not count as a duplicate.
                SQL = "Select PractitionerLogin from Practitioner where PractitionerLogin ='"
                SQL = SQL & UCase(Trim(EnUserId.Text)) & "' and Practitioner_Code <> " & PractitionerCode.ToString
                RsTP.Open(SQL, DB)
                If RsTP.RecordCount > 0 Then
                    MsgBox("The User Id already exists in the database. Please create a new User Id.", MsgBoxStyle.OkOnly, Security.Title)
                    RsTP.Close()
                    Exit Sub
                End If
                RsTP.Close()
                ' Login and password are stored upper-cased and trimmed, e.g. " jsmith" is stored
                ' as "JSMITH".
                SQL = "Update Practitioner Set Practitioner_Name = '" & Trim(EnFullName.Text) & "', "
                SQL = SQL & "PractitionerType = '" & IIf(RBAdministrator.Checked, "A", "U") & "', "
                SQL = SQL & "PractitionerLogin = '" & UCase(Trim(EnUserId.Text)) & "', "
                SQL = SQL & "PractitionerPassword = '" & Replace(UCase(Trim(EnPassword.Text)), "'", "''") & "', "
                SQL = SQL & "Question = '" & Trim(EnQuestion.Text) & "' where "
                SQL = SQL & "Practitioner_Code = " & PractitionerCode.ToString
            Else
                SQL = "Select PractitionerLogin from Practitioner where PractitionerLogin ='" & UCase(Trim(EnUserId.Text)) & "'"
                RsTP.Open(SQL, DB)
                If RsTP.RecordCount > 0 Then
                    MsgBox("The User Id already exists in the database. Please create a new User Id.", MsgBoxStyle.OkOnly, Security.Title)
                    RsTP.Close()
                    Exit Sub
                End If
                RsTP.Close()
                ' The new code is the current maximum plus one, e.g. a maximum of 7 gives 8; an
                ' empty table or a null maximum gives 1.
                SQL = "Select Max(Practitioner_Code) from Practitioner"
                RsTP.Open(SQL, DB)
                If RsTP.EOF Then
                    NewPCode = 1
                Else
                    If IsDBNull(RsTP.Fields(0).Value) Then
                        NewPCode = 1
                    Else
                        NewPCode = RsTP.Fields(0).Value + 1
                    End If
                End If
                RsTP.Close()
                SQL = "Insert into Practitioner (Practitioner_code, Practitioner_Name, PractitionerType, "
                SQL = SQL & "PractitionerLogin, PractitionerPassword, Question) Values ("
                SQL = SQL & NewPCode & ",'" & Trim(EnFullName.Text) & "', '" & IIf(RBAdministrator.Checked, "A", "U")
                SQL = SQL & "', '" & UCase(Trim(EnUserId.Text)) & "', '" & Replace(UCase(Trim(EnPassword.Text)), "'", "''") & "', '"
                SQL = SQL & Trim(EnQuestion.Text) & "')"
                ' Storing the new code lets FormClosing stop blocking the close and lets the
                ' caller read which record was created.
                PractitionerCode = NewPCode
            End If
            ' Writes go through DC, while the lookups above read through DB.
            DC.Execute(SQL)
            ' Cleared so the Close that follows does not ask about unsaved changes.
            Changed = False
            Me.Close()
        End If
	End Sub
	
	Private Sub RBAdministrator_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBAdministrator.CheckedChanged
		' Switching buttons raises CheckedChanged on both; only the newly checked one marks the
		' form changed, and Checked is late-bound on the sender because Option Strict is off.
		If eventSender.Checked Then
            Changed = True
		End If
	End Sub
	
	Private Sub RBUser_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBUser.CheckedChanged
		If eventSender.Checked Then
            Changed = True
		End If
	End Sub
End Class
