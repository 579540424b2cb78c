' Provides the administration tabs for network, email and data maintenance on the main form. The
' maintenance buttons run direct SQL through DC, and the schedule cleanup also checks stored rows
' against the appointments held in DInfo. Licence and network codes are checked through Security
' before being written to the database, while paths and mail settings go to the ini file and
' registry. Switching tabs first saves the page being left through SavePage, which can cancel the
' switch, and then loads the page being entered. Alt+Z reveals the hidden path and maintenance
' controls.
Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinSchedule

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Two passes run, and each relies on the orphan deletes before it. Stale AppointmentClients
    ''' and AppointmentStatus rows are moved to the time DInfo now holds. The process then ends the
    ''' application so that nothing keeps a stale copy of the schedule in memory.
    ''' </summary>
    Private Sub PBAdminCleanUpSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAdminCleanUpSchedule.Click
        Dim Ap As CAppointment, a As Infragistics.Win.UltraWinSchedule.Appointment
        Dim Found As Boolean
        Dim SQL As String, RS As New CADORecordset, RS2 As New CADORecordset
        Dim nDate As Date
        Dim Apps As Infragistics.Win.UltraWinSchedule.AppointmentsSubsetCollection

        MsgBox("This process can take up to 30 minutes.", , Security.Title)
        Cursor.Current = Cursors.WaitCursor

        ' The order matters. Child rows go first, then Appointments are trimmed to keys that still
        ' have data, with '-1' kept. Status rows are then matched against AppointmentData, which
        ' by now only holds keys that exist in Appointments.
        SQL = "Delete from Purchases where ClientId not in (Select ClientId from Client)"
        DC.Execute(SQL)
        SQL = "Delete from AppointmentClients where DataKey not in (Select DataKey from "
        SQL = SQL & "Appointments)"
        DC.Execute(SQL)
        SQL = "Delete from AppointmentData where DataKey not in (Select DataKey from "
        SQL = SQL & "Appointments)"
        DC.Execute(SQL)
        SQL = "Delete from Appointments where DataKey not in (Select DataKey from "
        SQL = SQL & "AppointmentData) and DataKey <> '-1'"
        DC.Execute(SQL)
        SQL = "Delete from AppointmentStatus where DataKey not in (Select DataKey from "
        SQL = SQL & "AppointmentData) "
        DC.Execute(SQL)
        ' The rows come in StartDate order. Each row is checked only against DInfo appointments on
        ' the same calendar day, from midnight to 23:59:59. If the appointment has moved to
        ' another day, it is not found and the row is left unchanged.
        SQL = "Select StartDate, DataKey, ClientId from AppointmentClients order by StartDate"
        RS.Open(SQL, DB)

        Do While RS.EOF = False
            nDate = RS.Fields("StartDate").value
            Apps = DInfo.GetAppointmentsInRange(nDate.Date, nDate.Date.AddDays(1).AddSeconds(-1))
            Found = False
            For Each A In Apps
                If A.DataKey = RS.Fields("DataKey").value Then
                    Found = True
                    ' When the stored time already equals the appointment's time, the row is
                    ' correct and the search for that row stops.
                    If RS.Fields("StartDate").value = A.StartDateTime Then Exit For

                    ' Before moving the row, this checks whether the same client and key already
                    ' have a row at the appointment's real start time.
                    SQL = "Select StartDate from AppointmentClients where DataKey = '"
                    SQL = SQL & RS.Fields("DataKey").value & "' and ClientId = "
                    SQL = SQL & RS.Fields("ClientId").value & " and StartDate = "
                    ' Builds a # delimited date literal with the month first and a 24-hour clock.
                    ' Both the match and the update depend on this exact form.
                    SQL = SQL & Format(A.StartDateTime, "\#MM\/dd\/yyyy HH\:mm\:ss\#")
                    RS2.Open(SQL, DB)
                    ' For example, a row is stored at 10:00 but the appointment now starts at
                    ' 10:30. With no 10:30 row, the 10:00 row is updated to 10:30. If a 10:30 row
                    ' already exists, the 10:00 row is a duplicate and is deleted instead.
                    If RS2.EOF Then
                        SQL = "Update AppointmentClients Set StartDate = " & Format(A.StartDateTime, "\#MM\/dd\/yyyy HH\:mm\:ss\#")
                        SQL = SQL & " where ClientId = " & RS.Fields("ClientId").value & " and "
                        SQL = SQL & " Datakey = '" & RS.Fields("DataKey").value & "' and StartDate = "
                        SQL = SQL & Format(RS.Fields("StartDate").value, "\#MM\/dd\/yyyy HH\:mm\:ss\#")
                        DC.Execute(SQL)
                    Else
                        SQL = "Delete from AppointmentClients "
                        SQL = SQL & " where ClientId = " & RS.Fields("ClientId").value & " and "
                        SQL = SQL & " Datakey = '" & RS.Fields("DataKey").value & "' and StartDate = "
                        SQL = SQL & Format(RS.Fields("StartDate").value, "\#MM\/dd\/yyyy HH\:mm\:ss\#")
                        DC.Execute(SQL)
                    End If
                    RS2.Close()
                End If
            Next
            RS.MoveNext()
        Loop
        RS.Close()


        ' In the second pass, each status row is checked against that day's appointments that
        ' include its client, tested through CAppointment. When the start or DataKey differs, the
        ' row is deleted and re-inserted with the appointment's values and the same StatusId.
        SQL = "Select StartDateTime, DataKey, ClientId, StatusId from AppointmentStatus"
        RS.Open(SQL, DB)
        Do While RS.EOF = False
            nDate = RS.Fields("StartDateTime").value
            Apps = DInfo.GetAppointmentsInRange(nDate.Date, nDate.Date.AddDays(1).AddSeconds(-1))
            For Each A In Apps
                ' A CAppointment is built around each schedule appointment only so that its
                ' ClientIsInAppointment check can be used.
                Ap = New CAppointment(A, DialogStatus.UNKNOWN)
                If Ap.ClientIsInAppointment(RS.Fields("ClientId").value) Then
                    If A.StartDateTime <> RS.Fields("StartDateTime").value Or A.DataKey <> RS.Fields("DataKey").value Then
                        SQL = "Delete From AppointmentStatus where StartDateTime = "
                        ' Unlike the first pass, these date literals keep only the date part, so
                        ' the inserted StartDateTime carries no time of day.
                        SQL = SQL & Format(RS.Fields("StartDateTime").value, "\#MM\/dd\/yyyy\#") & " and DataKey = '"
                        SQL = SQL & RS.Fields("DataKey").value & "' and ClientId = "
                        SQL = SQL & RS.Fields("ClientId").value.ToString
                        DC.Execute(SQL)

                        SQL = "Insert Into AppointmentStatus (StartDateTime, DataKey, ClientId, StatusId) "
                        SQL = SQL & "Values (" & Format(A.StartDateTime, "\#MM\/dd\/yyyy\#") & ", '"
                        SQL = SQL & A.DataKey & "', "
                        SQL = SQL & RS.Fields("ClientId").value.ToString & ", "
                        SQL = SQL & RS.Fields("StatusId").value.ToString & ")"
                        DC.Execute(SQL)
                    End If
                End If
            Next
            RS.MoveNext()
        Loop
        RS.Close()
        Cursor.Current = Cursors.Default

        ' End stops the whole application at once, which is why the message tells the user to
        ' restart.
        MsgBox("Done.  You must restart.")
        End
    End Sub

    Private Sub PBStaffHelp7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBStaffHelp7.Click
        ' Opens the network setup page from the HTML help found under HelpPath.
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_adminsetup_network.html")
        Exit Sub
    End Sub
    Private Sub ResizeNetwork()
    End Sub
    ''' <summary>
    ''' Setting the LinkPrograms registry flag before calling LinkPrograms keeps the choice for
    ''' later runs. The message is shown whatever LinkPrograms finds.
    ''' </summary>
    Private Sub PBLinkPrograms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBLinkPrograms.Click
        SetReg("LinkPrograms", "True")
        LinkPrograms()
        MsgBox("ElteTo Software is either already linked or the program was unable to find other registered ElteTo Software products.", , Security.Title)
    End Sub

    ''' <summary>
    ''' Fills the network tab from Security and the current paths. It runs on entering tab 6 and
    ''' again after a licence change, so that the shown count is refreshed.
    ''' </summary>
    Private Sub GetNetworkInfo()
        LAddNetwork.Text = "Number of Network Copies: " & Security.GetNetworkCopies.ToString
        LLicense.Text = "This program is licensed for " & Security.Licenses & " staff."


        'find database path
        EnDB.Text = DBMPath
        ' The SQL Server note is added only when the ini value is exactly "True".
        If Pic.GetIni("ElteTo", "SQLServer", Application.StartupPath & "\ElteTo.ini") = "True" Then
            EnDB.Text &= " - SQL Server"
        End If

        EnPic.Text = PicPath
        EnHelp.Text = HelpPath
    End Sub
    ''' <summary>
    ''' Dashes are removed from the entered code before it goes to Security.DecryptNetwork; for
    ''' example, "AB-CD" becomes "ABCD". A result of zero rejects the code. Any other result becomes
    ''' the licence count, and the dash-free code is stored in ListCode 32, Code 0.
    ''' </summary>
    Private Sub PBLicenses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBLicenses.Click
        Dim NewPassword As String, Temppass As String = "", SQL As String
        Dim A As String, B As Int16, D As Short, C As Short

        If Security.Demo Then
            MsgBox("The program must be purchased before licenses can be added.", , Security.Title)
            Exit Sub
        End If

        NewPassword = InputBox("Please enter your staff license code to allow additional staff members:", Security.Title)
        If NewPassword = "" Then Exit Sub
        C = 1

        ' Mid is 1-based, so B runs from 1 to the length of the input.
        D = Len(NewPassword)
        For B = C To D
            A = (Mid(NewPassword, B, 1))
            If A <> "-" Then Temppass = Temppass & A
        Next
        C = Security.DecryptNetwork(Temppass)

        If C = 0 Then
            MsgBox("Invalid User License Code, please try again.")
            Exit Sub
        End If

        ' Single quotes are doubled so the code can sit inside the quoted SQL literal.
        SQL = "Update ListCode Set Description = '" & Replace(Temppass, "'", "''") & "' where ListCode = 32 and Code = 0"
        DC.Execute(SQL)

        Security.Licenses = C
        GetNetworkInfo()
    End Sub

    ''' <summary>
    ''' Dashes are removed here with a 0-based Substring. NewPassword keeps the dash-free text for
    ''' storage, while Temppass is replaced by its decrypted form for checking.
    ''' </summary>
    Private Sub PBAddNetwork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAddNetwork.Click
        Dim NewPassword As String, Temppass As String = "", SQL As String
        Dim A As String, B As Integer, C As Integer, D As Integer

        If Security.Demo Then
            MsgBox("The program must be purchased before licenses can be added.", , Security.Title)
            Exit Sub
        End If

        NewPassword = InputBox("Please enter your network code.", Security.Title)

        If NewPassword = "" Then Exit Sub
        C = 0
        D = Len(NewPassword)
        For B = C To D - 1
            A = (NewPassword.Substring(B, 1))
            If A <> "-" Then Temppass = Temppass & A
        Next
        NewPassword = Temppass

        Temppass = Security.DecryptPassword(Security.HexBin(Temppass))
        ' The empty first branch means acceptance: a decrypted value of four characters that
        ' IsNumber accepts goes straight to the update. Four non-numeric characters are rejected.
        ' Any other length must be at least seven, start with Security.SerialNumber in its first
        ' five characters, and have "Z" as the sixth.
        If Temppass.Length = 4 And IsNumber(Temppass) Then

        ElseIf Temppass.Length = 4 And IsNumber(Temppass) = False Then
            MsgBox("Invalid code.", , Security.Title)
            Exit Sub
        Else
            ' The length check comes first so that the Substring calls below cannot run past the
            ' end of a short value.
            If Temppass.Length < 7 Then
                MsgBox("Invalid code.", , Security.Title)
                Exit Sub
            End If
            If Temppass.Substring(0, 5) <> Security.SerialNumber Then
                MsgBox("Invalid code.", , Security.Title)
                Exit Sub
            End If
            If Temppass.Substring(5, 1) <> "Z" Then
                MsgBox("Invalid code.", , Security.Title)
                Exit Sub
            End If
        End If

        ' The code is written to every ManageNetwork row whose WSFlag is False. The copy count is
        ' then read back through Security so the label reflects what was stored.
        SQL = "Update ManageNetwork Set NetworkCode = '" & Replace(NewPassword, "'", "''") & "' where "
        SQL = SQL & "WSFlag = False "
        DC.Execute(SQL)

        LAddNetwork.Text = "Number of Network Copies: " & Security.GetNetworkCopies.ToString
    End Sub

    Private Sub PBSavePath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBSavePath.Click
        ' EnDB.Text is joined straight to the file name, so the database path must end with a
        ' backslash to find expro4.mdb. The picture path is not checked on disk; it only has to
        ' end with a backslash.
        If Len(Dir$(EnDB.Text & "expro4.mdb")) = 0 Then
            MsgBox("Unable to find the database in the specified directory. Please check the path information.", , Security.Title)
            Exit Sub
        End If

        If Not EnPic.Text.EndsWith("\") Then
            MsgBox("Unable to find the picture information in the specified directory. Please check the path information.", , Security.Title)
            Exit Sub
        End If

        ' The database and picture paths are written to both the ini file and the registry. The
        ' help path goes only to the registry.
        Pic.SetIni("ElteTo", "DBMPath", Application.StartupPath & "\ElteTo.ini", EnDB.Text)
        SetReg("DBMPath", EnDB.Text)
        Pic.SetIni("ElteTo", "PicPath", Application.StartupPath & "\ElteTo.ini", EnPic.Text)
        SetReg("PicPath", EnPic.Text)
        SetReg("HelpPath", EnHelp.Text)
        MsgBox("You must restart the application for these changes to take effect.", , Security.Title)

    End Sub

    ''' <summary>
    ''' Empties all five schedule tables without asking for confirmation. The button stays hidden
    ''' until Alt+Z is pressed.
    ''' </summary>
    Private Sub PBAdminDeleteSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAdminDeleteSchedule.Click
        DC.Execute("Delete from Appointments")
        DC.Execute("Delete from AppointmentData")
        DC.Execute("Delete from AppointmentStaff")
        DC.Execute("Delete from AppointmentClients")
        DC.Execute("Delete from AppointmentStatus")
        MsgBox("Done.", , Security.Title)
    End Sub

    Private Sub PBAdminDeleteStaff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAdminDeleteStaff.Click
        ' The practitioner with code 1 and its hours are kept; all others are removed.
        DC.Execute("Delete from Practitioner where Practitioner_Code <> 1")
        DC.Execute("Delete from PractitionerHours where PractitionerCode <> 1")
        MsgBox("Done.", , Security.Title)
    End Sub

    Private Sub PBAdminDeleteItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAdminDeleteItems.Click
        ' Removes every item and every item price.
        DC.Execute("Delete from Items")
        DC.Execute("Delete from ItemPrices")
        MsgBox("Done.", , Security.Title)
    End Sub

    Private Sub PBAdminDeleteClients_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAdminDeleteClients.Click
        ' Client 1 and its related rows survive; every other client is removed from the client
        ' tables.
        DC.Execute("Delete from Client Where ClientId <> 1")
        DC.Execute("Delete from ClientForms where ClientId <> 1")
        DC.Execute("Delete from ClientGoals where ClientId <> 1")
        DC.Execute("Delete from ClientLists where ClientId <> 1")
        DC.Execute("Delete from ClientTests where ClientId <> 1")
        DC.Execute("Delete from ClientHistory where ClientId <> 1")
        MsgBox("Done.", , Security.Title)
    End Sub

    Private Sub PBAdminDeleteInvoices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAdminDeleteInvoices.Click
        ' Empties purchases, invoices and payments together, so no invoice is left without its
        ' purchases or payments.
        DC.Execute("Delete from Purchases")
        DC.Execute("Delete from invoices")
        DC.Execute("Delete from Payments")
        MsgBox("Done.", , Security.Title)
    End Sub


    Private Sub PBStaffHelp8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBStaffHelp8.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_adminsetup_email.html")
        Exit Sub
    End Sub
    Private Sub ResizeEmail()
    End Sub
    ''' <summary>
    ''' If a check fails, the function returns False before any registry write, so no settings are
    ''' half saved. The server name is required only when CBPassword is checked. When CBPassword is
    ''' unchecked, the stored user name and password are cleared.
    ''' </summary>
    Private Function SaveEmailInfo() As Boolean
        If (EnServer.Text.Length < 1) And (CBPassword.Checked) Then
            MsgBox("A valid server name must be entered.", , Security.Title)
            Return False
        End If
        If CBPassword.Checked Then
            If EnEmailUserName.Text.Length < 1 Then
                MsgBox("A valid user name must be entered.", , Security.Title)
                Return False
            End If
            If EnPassword.Text.Length < 1 Then
                MsgBox("A valid password must be entered.", , Security.Title)
                Return False
            End If
        End If
        SetReg("MailServer", EnServer.Text)
        If CBPassword.Checked Then
            SetReg("EmailUserName", EnEmailUserName.Text)
            SetReg("EmailPassword", EnPassword.Text)
        Else
            SetReg("EmailUserName", "")
            SetReg("EmailPassword", "")
        End If
        SetReg("EmailFrom", EnEmailFrom.Text)
        Return True
    End Function
    ''' <summary>
    ''' The password box is filled and the checkbox is ticked only when a user name is stored, which
    ''' mirrors how SaveEmailInfo clears both values together.
    ''' </summary>
    Private Sub GetEmailInfo()
        EnServer.Text = GetReg("MailServer", "")
        EnEmailUserName.Text = GetReg("EmailUserName", "")
        If EnEmailUserName.Text.Length > 0 Then
            CBPassword.Checked = True
            EnPassword.Text = GetReg("EmailPassword", "")
        End If
        EnEmailFrom.Text = GetReg("EmailFrom", "")
    End Sub
    ''' <summary>
    ''' OnStart skips this handler while the form is still loading. Otherwise the page being left is
    ''' saved first, and a failed save cancels the switch so the user stays on that page.
    ''' </summary>
    Private Sub TBAdmin_ActiveTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles TBAdmin.ActiveTabChanging
        If OnStart Then Exit Sub

        If (Not SavePage(Me.TBAdmin.SelectedTab.Text)) Then
            e.Cancel = True
            Exit Sub
        End If

        ' Tabs 3 and 4 share GetOtherInfo. Tab 0 has nothing loaded here.
        If e.Tab.Index = 1 Then
            PopulateItems()
        ElseIf e.Tab.Index = 2 Then
            GetFacilityInfo()
        ElseIf e.Tab.Index = 3 Or e.Tab.Index = 4 Then
            GetOtherInfo()
        ElseIf e.Tab.Index = 5 Then
            GetDocumentInfo()
        ElseIf e.Tab.Index = 6 Then
            GetNetworkInfo()
        ElseIf e.Tab.Index = 7 Then
            GetEmailInfo()
        End If
    End Sub


    Private Sub TBAdmin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBAdmin.KeyDown
        ' Alt+Z on the tab control shows the path fields and the data maintenance buttons, which
        ' stay hidden until then.
        If e.Alt And e.KeyCode = Keys.Z Then
            EnDB.Visible = True
            LDB.Visible = True
            EnPic.Visible = True
            LPic.Visible = True
            EnHelp.Visible = True
            LHelp.Visible = True
            PBSavePath.Visible = True

            PBAdminDeleteClients.Visible = True
            PBAdminDeleteStaff.Visible = True
            PBAdminDeleteItems.Visible = True
            PBAdminDeleteSchedule.Visible = True
            PBAdminDeleteInvoices.Visible = True
            PBAdminCleanUpSchedule.Visible = True
            PBMerge.Visible = True
            PBAdminFix.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The owner list is rebuilt for the new active day while the user's selection is kept. The
    ''' selected texts are copied into a 201-slot array before the list is cleared. Owners with
    ''' non-numeric keys are always hidden. Numeric owners are shown when Staffs.IsVisible allows it
    ''' for the active date.
    ''' </summary>
    Private Sub DInfo_AfterActiveDayChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.AfterActiveDayChangedEventArgs) Handles DInfo.AfterActiveDayChanged
        Dim Selected(200) As String, Count As Long, o As Owner
        LBOwners.SelectedItems.CopyTo(Selected, 0)
        Count = LBOwners.SelectedItems.Count

        LBOwners.Items.Clear()
        LBOwners.Items.Add("All")
        For Each o In DInfo.Owners
            If IsNumeric(o.Key) = False Then
                o.Visible = False
            Else
                o.Visible = Staffs.IsVisible(o.Key, DInfo.ActiveDay.Date)
            End If
            If o.Visible Then LBOwners.Items.Add(o.Name)
        Next

        ' Items are reselected by matching their text. For example, if "All" and one staff name
        ' were selected, both are reselected when that staff member is still visible. A staff
        ' member hidden on the new day simply drops out of the selection.
        For x As Integer = 0 To LBOwners.Items.Count - 1
            For z As Integer = 0 To Count - 1
                If LBOwners.Items(x) = Selected(z) Then
                    LBOwners.SelectedIndices.Add(x)
                End If
            Next
        Next


    End Sub

End Class
