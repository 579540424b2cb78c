''' <summary>
''' A dialog that validates a new staff login, confirms the user id is not already in use and that
''' the license and start-date check passes, then inserts a Practitioner row with the next code
''' number and closes. After it closes, callers read StaffId and Canceled. Setting MustAdd before
''' showing it makes Load lock the role to administrator and makes Closing refuse to close until an
''' add succeeds. Changed is set by the edit handlers and drives the unsaved-changes prompt in
''' Closing.
''' </summary>
Public Class FmAddStaff
    Dim Changed As Boolean = False
    ''' <summary>
    ''' Stays -1 unless the insert succeeds, when it takes the new Practitioner_Code.
    ''' </summary>
    Public StaffId As Short = -1
    ''' <summary>
    ''' Starts True and is cleared only after the insert, so every other way of closing reports a
    ''' cancellation.
    ''' </summary>
    Public Canceled As Boolean = True
    Public MustAdd As Boolean = False

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        Dim Rs As New CADORecordset
        Dim Sql As String
        Dim Code As Short
        Dim Colors As CColors

        ' The boxes are overwritten with DeQuote's result before validation, so the checks and the
        ' insert both use the same text.
        EnUserId.Text = DeQuote(EnUserId.Text, False)
        EnReminder.Text = DeQuote(EnReminder.Text, False)
        EnName.Text = DeQuote(EnName.Text, False)

        If Len(Trim(EnUserId.Text)) < 1 Then
            MsgBox("A User Id must be entered.", , Security.Title)
            Exit Sub
        End If
        ' The test runs on trimmed text, so leading or trailing spaces pass here and are then
        ' dropped by Trim in the stored value.
        If InStr(1, Trim(EnUserId.Text), " ") <> 0 Then
            MsgBox("The User Id must not have spaces in the middle.", , Security.Title)
            Exit Sub
        End If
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
            MsgBox("A Password Reminder Question must be entered.")
            Exit Sub
        End If
        If Len(Trim(EnName.Text)) < 1 Then
            MsgBox("A Name must be entered.", , Security.Title)
            Exit Sub
        End If
        ' Both sides are uppercased, so the match ignores case. The password is also stored
        ' uppercased in the insert.
        If Trim(EnPassword.Text.ToUpper) <> Trim(EnPassword2.Text.ToUpper) Then
            MsgBox("Password and Verification Password must match.", , Security.Title)
            Exit Sub
        End If

        ' The login is uppercased for the lookup just as it is for the insert, so "jsmith" and
        ' "JSMITH" count as the same id.
        Sql = "Select PractitionerLogin from Practitioner where PractitionerLogin ='" & UCase(Trim(EnUserId.Text)) & "'"
        Rs.Open(Sql, DB)
        If Rs.RecordCount > 0 Then
            MsgBox("The User Id already exists in the database. Please create a new User Id.", , Security.Title)
            Rs.Close()
            Exit Sub
        End If
        Rs.Close()

        ' This check is skipped when Staffs is Nothing, as it may be during start-up.
        If Staffs IsNot Nothing AndAlso Not Staffs.CheckStartDate(EnStart.Value, True, CBFrontOffice.Checked) Then
            MsgBox("Unable to add staff, either you do not have enough licenes or the start date overlaps with other staff, resulting in more staff than licenses. Either add more staff licenses or make sure the start date does not overlap with another staff member.", , Security.Title)
            Exit Sub
        End If

        ' The new code is the highest existing code plus one. For example, a maximum of 7 gives 8.
        ' An empty table or a null maximum gives 1.
        Sql = "Select Max(Practitioner_Code) from Practitioner"
        Rs.Open(Sql, DB)
        If Rs.EOF Then
            Code = 1
        ElseIf IsDBNull(Rs.Fields(0).Value) Then
            Code = 1
        Else
            Code = Rs.Fields(0).Value + 1
        End If
        Rs.Close()

        Colors = New CColors
        Sql = "Insert into Practitioner (Practitioner_code, Practitioner_Name, PractitionerType, "
        Sql = Sql & "PractitionerLogin, PractitionerPassword, Question, CalendarColor, "
        Sql = Sql & "StartDate, FrontOfficeFlag) Values ("
        Sql += Code & ",'" & Trim(EnName.Text) & "', " _
        & "'" & IIf(RBAdministrator.Checked, "A", "U")
        Sql = Sql & "', '" & UCase(Trim(EnUserId.Text)) & "', " _
        & "'" & Replace(UCase(Trim(EnPassword.Text)), "'", "''") & "', '"
        Sql = Sql & Trim(EnReminder.Text) & "', " & Colors.GetNextColor.ToArgb & ", " & _
        Format(EnStart.Value.Date, "\#MM\/dd\/yyyy\#")
        Sql += ", " & IIf(CBFrontOffice.Checked, "True", "False") & ") "
        DC.Execute(Sql)

        StaffId = Code
        ' These flags are cleared before Close, so Closing neither blocks the close nor asks about
        ' unsaved changes.
        Changed = False
        Canceled = False
        Me.Close()
    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub


    Private Sub EnName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnName.TextChanged, _
        EnUserId.TextChanged, EnPassword.TextChanged, EnPassword2.TextChanged, EnReminder.TextChanged, _
        RBAdministrator.CheckedChanged, RBUser.CheckedChanged
        Changed = True
    End Sub

    Private Sub FmAddStaff_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' With MustAdd set, every close is cancelled until an add succeeds, including the Cancel
        ' button and the window's close box.
        If Canceled And MustAdd Then
            MsgBox("A staff member must be added.", , Security.Title)
            e.Cancel = True
            Exit Sub
        End If
        If Changed Then
            ' Answering No keeps the form open with its edits intact.
            If MsgBox("Are you sure you want to exit without saving changes?", vbYesNo, Security.Title) = vbNo Then
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub FmAddStaff_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MustAdd Then
            'Start-up wizard, can only add admin
            RBAdministrator.Checked = True
            RBUser.Enabled = False
            CBFrontOffice.Enabled = False
        End If
        ' The start date defaults to the current date and time.
        EnStart.Value = DateTime.Now
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_adminsetup_staff.html")
    End Sub
End Class
