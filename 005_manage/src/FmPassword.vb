''' <summary>
''' Edits a staff member's password and reminder question. Load copies the current values into the
''' fields and clears Changed. Any later text edit sets Changed, so Cancel can ask before
''' discarding. OK validates the entries and writes them only to the Staff object, with the password
''' stored in upper case.
''' </summary>
Public Class FmPassword

    Public Staff As CStaff

    Private Changed As Boolean

#Region "Staff Properties"
    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        Dim RS As New CADORecordset

        ' The cleaned text is put back into the field, so the empty check below and the saved
        ' question both use it.
        EnReminder.Text = DeQuote(EnReminder.Text, False)

        ' Trimming first means only inner spaces are rejected: " ab " passes, "a b" fails.
        If InStr(1, Trim(EnPassword.Text), " ") <> 0 Then
            MsgBox("The Password must not have spaces in the middle.", , Security.Title)
            Exit Sub
        End If
        If Len(Trim(EnPassword.Text)) < 1 Then
            MsgBox("A Password must be entered.", , Security.Title)
            Exit Sub
        End If

        If Len(Trim(EnPassword2.Text)) < 1 Then
            MsgBox("A Verification Password must be entered.", , Security.Title)
            Exit Sub
        End If

        If Len(Trim(EnReminder.Text)) < 1 Then
            MsgBox("A Password Reminder Question must be entered.", , Nothing)
            Exit Sub
        End If

        If Trim(EnPassword.Text) <> Trim(EnPassword2.Text) Then
            MsgBox("Password and Verification Password must match.", , Security.Title)
            Exit Sub
        End If

        ' The checks compared trimmed text, but the stored value is the untrimmed entry
        ' upper-cased, so " abc" becomes " ABC".
        Staff.Password = EnPassword.Text.ToUpper
        Staff.Question = EnReminder.Text

        Me.Close()
    End Sub


    Private Sub FmPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        EnPassword.Text = Staff.Password
        EnReminder.Text = Staff.Question
        ' Assigning Text above raises TextChanged and sets Changed, so it is reset afterwards to
        ' treat the loaded values as unchanged.
        Changed = False

    End Sub



#End Region



    Private Sub EnPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnPassword.TextChanged
        Changed = True
    End Sub

    Private Sub EnPassword2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnPassword2.TextChanged
        Changed = True
    End Sub

    Private Sub EnReminder_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnReminder.TextChanged
        Changed = True
    End Sub


    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        If Changed Then
            If MsgBox("Are you sure you want to exit without saving the changes?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then
                ' Clearing any DialogResult the button supplied keeps the form open when the user
                ' answers No.
                Me.DialogResult = Windows.Forms.DialogResult.None
                Exit Sub
            End If
        End If
        Me.Close()
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_adminsetup_staff.html#add")
    End Sub
End Class
