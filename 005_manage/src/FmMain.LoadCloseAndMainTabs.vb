' Runs the main window's lifecycle and its top-level tab navigation. On load it sets date formats,
' attaches the schedule and tab filters, and loads schedule data and bindings. It then repairs
' appointment variance keys against the database, restores the window layout from stored settings,
' and can start a background calendar sync. On close it saves the open page, stops the sync,
' stores the layout, deletes this workstation's network records, closes the database, and, when
' the stored due date has passed, copies the database into a rotating set of backups. Tab changes
' first go through SavePage, so a page that fails to save keeps the user on it. RemoteModify
' applies the sync object's row changes to the bound schedule table on the window's thread.
#Region " Imports "

Imports System.IO
Imports Microsoft.Win32
Imports System.Data
Imports System.Data.OleDb
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Shared
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinPrintPreviewDialog

Imports Microsoft.VisualBasic

Imports System.Security.Cryptography
Imports manage.SSL
Imports TXTextControl
Imports System.Threading
Imports System.Globalization
Imports System.ComponentModel


Imports ActiveReports
Imports ActiveReports.Document

Imports MailBee.Pop3Mail
Imports MailBee.ImapMail
Imports MailBee.Imap4
Imports MailBee.SmtpMail
Imports MailBee.Mime
Imports MailBee.ImapMail.Imap


Imports JRO

#End Region

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' OnStart stays set until near the end of this routine, so the tab-change handler ignores any
    ''' tab events raised while the form is still loading.
    ''' </summary>
    Private Sub FmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim SDF As IUIElementDrawFilter = New CScheduleDrawFilter
        Dim TDF As IUIElementCreationFilter = New CTabDrawFilter
        Dim SCF As IUIElementCreationFilter = New CScheduleCreateFilter
        Dim RS As New CADORecordset
        Dim StartDate As Date

        ' The registration menu entries are shown only in demonstration mode.
        If Not Security.Demo Then
            ABRegister.Visible = False
            ABRegLine.Visible = False
        End If

        ' When the title starts with this particular four-character prefix, the window's caption,
        ' icon and help menu are rebranded, and most help entries are hidden.
        If Security.Title.Substring(0, 4) = "Tota" Then
            Me.Text = "Northgate Coaching Office"
            Me.Icon = My.Resources.OBVETRA_Office_32
            ABTutorial7.Visible = False
            ABTutorial8.Visible = True
            ABTutorial9.Visible = True
            ABContents.Visible = False
            ABAdminFaq.Visible = False
            ABStaffFAQ.Visible = False
            MenuItem20.Visible = False
            ABAdminGSG.Visible = False
            ABStaffGSG.Visible = False
            MenuItem21.Visible = False
            ABManual.Visible = False
            MenuItem16.Visible = False
            ABWebsite.Text = "Northgate Coaching Website"
            ABTechSupport.Text = "Northgate Coaching Support Page"
        End If

        'Ensure correct date format is displayed in revenue tabs
        CmClientStart.Format = CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        CmClientEnd.Format = CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        CmStartInvoice.Format = CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        CmEndInvoice.Format = CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern

        StartDate = Date.Now.AddMonths(-2)
        ' This moves to the first day of the month two months back, keeping the time of day. For
        ' example, on the 15th, AddMonths(-2) also lands on the 15th, and AddDays(-15 + 1) steps
        ' back 14 days to the 1st.
        StartDate = StartDate.AddDays(StartDate.Day * -1 + 1)
        CmStartInvoice.Value = StartDate
        CmEndInvoice.Value = Date.Now

        DInfo.AllowRecurringAppointments = True

        RBDaily.Checked = True

        DInfo.Owners.UnassignedOwner.Visible = False

        ' One filter instance is shared by all three views, and one creation filter by both tab
        ' controls.
        DDay.DrawFilter = SDF
        DWeek.DrawFilter = SDF
        DMonth.DrawFilter = SDF
        TBAdmin.CreationFilter = TDF
        TBClient.CreationFilter = TDF
        DDay.CreationFilter = SCF
        DWeek.CreationFilter = SCF

        ' The schedule data must be loaded before the bindings are set and before the key repair
        ' loop below enumerates DInfo's appointments.
        GetScheduleData()

        ''Set binding sources
        SetOwnerBindings()
        AddOwnerInformation()
        SetAppointmentBindings()

        'Populate the staff combo box
        Staffs.PopulateCombo(CmStaff, True, False)
        CmStaff.SelectedIndex = 0
        ' A StaffId of -1 means no staff member is loaded, and SavePage treats that as nothing to
        ' save.
        StaffId = -1

        PopulateClientCombos()

        PopulateMembershipFees()

        'Disable edit controls

        EnableDisableClient(False)

        ' A fresh empty client object. SavePage and AddMembershipFee work on Client, so it must
        ' exist before any tab change.
        Client = New CClient

        ' Report range runs from the first of the current month to now, e.g. on the 15th,
        ' AddDays(-15 + 1) = AddDays(-14).
        CmReportStartDate.Value = Date.Now.AddDays(Date.Now.Day * -1 + 1)
        CmReportEndDate.Value = Date.Now

        EnPaymentStart.Value = Date.Now
        EnPaymentEnd.Value = Date.Now

        ' Scrolls the day view so that the thirteenth time slot is at the top.
        DDay.FirstVisibleTimeSlot = DDay.TimeSlots(12)




        Dim A As Appointment
        Dim SQL As String

        'Fix any IDs which may have not been properly saved or copied
        'due to a crash or accidental mishap

        Dim iter As AppointmentEnumerator = DInfo.Appointments.GetEnumerator

        ' Only variances (individually changed occurrences of a recurring appointment) are
        ' checked. Each one is matched in the database by recurrence id and start time. The start
        ' time is written as a #MM/dd/yyyy HH:mm:ss# literal so the query does not depend on the
        ' current culture.
        Do While iter.MoveNext

            A = iter.Current

            If A.IsVariance Then

                SQL = "Select DataKey from Appointments where RecurrenceId = '"
                SQL = SQL & A.RecurrenceId.ToString & "' "
                SQL = SQL & "and StartDateTime = " & Format(A.StartDateTime, "\#MM\/dd\/yyyy HH\:mm\:ss\#")
                RS.Open(SQL, DB)

                ' A null stored key leaves the appointment untouched. A key is copied only when a
                ' row exists, differs from the in-memory key, and the appointment is not removed.
                If IsDBNull(RS.Fields("DataKey").value) Then

                    'In some weird cases, the key can be duplicated...not sure how this happens but...
                ElseIf Not RS.EOF AndAlso (RS.Fields("DataKey").Value.ToString <> A.DataKey) AndAlso Not A.IsRemoved Then

                    Try
                        A.DataKey = RS.Fields("DataKey").Value
                        ' AcceptChanges marks the corrected row unchanged, so the repair is not
                        ' seen later as a user edit waiting to be saved.
                        A.BindingListObject.Row.acceptchanges()
                    Catch ex As Exception
                    End Try

                End If
                ' The same recordset is reused for every variance, so it must be closed before the
                ' next Open.
                RS.Close()
            End If
        Loop

        If GetReg("Postcards", "True") = "True" Then
            RBClientPostcards.Checked = True
        Else
            RBClientEmails.Checked = True
        End If

        If GetReg("PrintAddress", "False") = "True" Then CBPrintAddress.Checked = True
        If GetReg("PrintText", "True") = "True" Then CBPrintText.Checked = True


        Dim L As Long

        ' A stored X of "0", which is also the default when nothing is stored, opens the window
        ' maximized. Any other value restores the saved bounds.
        If GetReg("X", "0") = "0" Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal

            'Fix screen violations
            L = GetReg("X", "0")
            ' Positions off the primary screen are reset to 1. Width and height outside the screen
            ' fall back to the screen's.
            If L < 0 Or L > Screen.PrimaryScreen.Bounds.Width Then L = 1
            Me.Left = L

            L = GetReg("Y", "0")
            If L < 0 Or L > Screen.PrimaryScreen.Bounds.Height Then L = 1
            Me.Top = L

            ' Example: a stored width of 3000 on a screen 1920 wide becomes 1920, and a width of 0
            ' also becomes the full screen width.
            L = GetReg("Width", "795")
            If L < 1 Or L > Screen.PrimaryScreen.Bounds.Width Then L = Screen.PrimaryScreen.Bounds.Width
            Me.Width = L

            L = GetReg("Height", "566")
            If L < 1 Or L > Screen.PrimaryScreen.Bounds.Height Then L = Screen.PrimaryScreen.Bounds.Height
            Me.Height = L

        End If

        If GetReg("AutoSync", "False") = "True" Then
            ' The sync object shares the table that the schedule binds to, and its changes arrive
            ' through RemoteModify.
            ' It polls on a connection of its own, beside the one the window uses.
            CalSync = New CCalSync(New OleDbConnection(DB.ConnectionString), DsSchedule.Tables("Appointments"))
            CalSync.SpinUp()
        End If

        ' From here on, tab changes are handled normally.
        OnStart = False

        LBOwners.SelectedIndex = 0

    End Sub


    ''' <summary>
    ''' Closing is cancelled if the open page cannot be saved. The sync is stopped before the layout
    ''' is stored and the database is closed. When LogoffFlag is set, the database stays open, no
    ''' backup is made, and the process is not ended.
    ''' </summary>
    Private Sub FmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Dim BackupDate As Date
        Dim Pnl As FmProgressMsg
        Dim OldestDatabase As String = ""

        If Not SaveCurrentPage() Then
            e.Cancel = True
            Exit Sub
        End If

        If CalSync IsNot Nothing Then CalSync.SpinDown()

        Pnl = New FmProgressMsg

        Pnl.Msg = "Closing " & Security.Title & "."
        Pnl.Show()
        Pnl.Refresh()
        ' The half-second pause keeps the progress message on screen long enough to be read.
        Thread.Sleep(500)

        SetReg("X", CStr(Me.Left))
        SetReg("Y", CStr(Me.Top))
        SetReg("Width", CStr(Me.Width))
        SetReg("Height", CStr(Me.Height))

        'Delete all the workstation records
        DC.Execute("Delete From ManageNetwork where NetworkCode = '" & Replace(GetReg("NetworkCode", ""), "'", "''") & "'")

        If Not LogoffFlag Then DB.Close()


        ' The Backup setting holds the next due date. If it is missing or unreadable, the current
        ' time is used, so a backup is made right away.
        If IsDate(GetReg("Backup", Now)) Then
            BackupDate = GetReg("Backup", Now)
        Else
            BackupDate = Now
        End If

        If (Now >= BackupDate) And Not LogoffFlag Then

            Cursor.Current = Cursors.WaitCursor

            Pnl.Close()
            Pnl = New FmProgressMsg
            Pnl.Msg = "Backing up data."
            Pnl.Show()
            Pnl.Refresh()
            Thread.Sleep(500)

            If Dir(DBMPath & "backup", FileAttribute.Directory) = "" Then Directory.CreateDirectory(DBMPath & "backup")

            ' With no BackupDir set, backups rotate through backup1.mdb to backup3.mdb in the
            ' backup folder. OldestDate starts far in the future, so the first matching file
            ' always becomes the first candidate.
            If GetReg("BackupDir", "") = "" Then

                Dim OldestDate As Date = "1/1/2100"
                Dim CurrentFileDate As Date
                Dim BackupExists As Short = 0
                Dim F As String()

                F = Directory.GetFiles(DBMPath & "backup\", "Backup*.mdb")

                For Each D As String In F

                    ' determine the file date
                    If D.ToUpper.Contains("BACKUP1.MDB") Or D.ToUpper.Contains("BACKUP2.MDB") Or D.ToUpper.Contains("BACKUP3.MDB") Then

                        CurrentFileDate = File.GetLastWriteTime(D)
                        BackupExists += 1
                        ' if the date is earlier than the one in memory, take that one instead
                        ' and note the file name

                        If CurrentFileDate < OldestDate Then
                            OldestDatabase = D
                            OldestDate = CurrentFileDate
                        End If
                    End If
                Next D

                ' Example: if backup1 and backup2 exist, BackupExists is 2 and the copy goes to
                ' backup3.mdb. Once all three exist, the one with the oldest last-write time is
                ' overwritten.
                If BackupExists < 3 Then
                    FileCopy(DBMPath & "expro4.mdb", DBMPath & "backup\backup" & BackupExists + 1 & ".mdb")
                Else
                    FileCopy(DBMPath & "expro4.mdb", OldestDatabase)
                End If
            Else
                ' BackupDir is a one-time target path that is cleared after use, so the next
                ' backup returns to rotation.
                FileCopy(DBMPath & "expro4.mdb", GetReg("BackupDir", ""))
                SetReg("BackupDir", "")
            End If

            ' The next backup falls due 14 days from now.
            SetReg("Backup", DateAdd("d", 14, Now))

            Cursor.Current = Cursors.Default

        End If

        Pnl.Close()
        ' End terminates the whole application, not only this window.
        If Not LogoffFlag Then End

    End Sub

    ''' <summary>
    ''' TBMain.SelectedTab is still the tab being left, and e.Tab is the tab being entered. The page
    ''' being left is saved first, and a failed save cancels the change. Then access rights are
    ''' checked and the target tab's data is populated.
    ''' </summary>
    Private Sub TBMain_ActiveTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles TBMain.ActiveTabChanging

        If OnStart Then Exit Sub

        Select Case TBMain.SelectedTab.Text

            Case "Admin"

                If Not SavePage(TBAdmin.SelectedTab.Text) Then e.Cancel = True : Exit Sub

            Case "Clients"

                If Not SavePage(TBClient.SelectedTab.Text) Then e.Cancel = True : Exit Sub

            Case "Cash Register"

                If Not ChangeRegisterPage() Then e.Cancel = True : Exit Sub

        End Select


        ' Non-admin users are kept out of these three tabs by their captions.
        If Not GlobalAdmin Then

            If e.Tab.Text = "Batch Invoicing" Or e.Tab.Text = "Revenue Summary" Or e.Tab.Text = "Admin" Then
                MsgBox("Only users with administrative rights may access this tab.", , Security.Title)
                e.Cancel = True
                Exit Sub
            End If

        End If

        ' The Clients sub-tab is chosen by index. Index 3 loads the schedule, 1 adds the
        ' membership fee and then loads billing, 2 loads payments, and 0 loads nothing here.
        If e.Tab.Text = "Clients" And TBClient.SelectedTab.Index = 3 Then

            PopulateClientSchedule()

        ElseIf e.Tab.Text = "Clients" And TBClient.SelectedTab.Index = 1 Then

            AddMembershipFee(Client)
            PopulateClientBilling()

        ElseIf e.Tab.Text = "Clients" And TBClient.SelectedTab.Index = 2 Then

            PopulateClientPayments()

        ElseIf e.Tab.Text = "Batch Invoicing" Then

            PopulateInvoices()

        ElseIf e.Tab.Text = "Revenue Summary" Then

            PopulateRevenue()

        ElseIf e.Tab.Text = "Cash Register" Then

            ' The Cash Register tab's Tag records the moment it was entered.
            e.Tab.Tag = Date.Now

        ElseIf e.Tab.Index = 2 And GlobalAdmin Then

            CBReportSalesDate.Enabled = True
            CBReportSalesItem.Enabled = True
            CBReportSalesTrainer.Enabled = True
            CBReportSalesCompare.Enabled = True
            CBReportClientPurchases.Enabled = True

        ElseIf e.Tab.Index = 2 And Not GlobalAdmin Then

            CBReportSalesDate.Enabled = False
            CBReportSalesItem.Enabled = False
            CBReportSalesTrainer.Enabled = False
            CBReportSalesCompare.Enabled = False
            CBReportClientPurchases.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Returns True without saving when the main tab is neither Admin nor Clients. The closing
    ''' handler relies on this so those tabs never block closing.
    ''' </summary>
    Private Function SaveCurrentPage() As Boolean

        SaveCurrentPage = True

        Select Case TBMain.SelectedTab.Text

            Case "Admin"

                If Not SavePage(TBAdmin.SelectedTab.Text) Then SaveCurrentPage = False

            Case "Clients"

                If Not SavePage(TBClient.SelectedTab.Text) Then SaveCurrentPage = False

            Case Else

                Exit Function

        End Select

    End Function

    ''' <summary>
    ''' Dispatches on the sub-tab caption. Captions containing &amp;&amp; match the literal text
    ''' with a doubled ampersand. For Staff, the schedule is refreshed after a successful save, or
    ''' when no staff member is loaded. Client pages save only while the edit controls are enabled.
    ''' Unknown captions, and Facility Info, always return True.
    ''' </summary>
    Private Function SavePage(ByVal S As String) As Boolean

        Select Case S
            Case "Staff"

                If StaffId = -1 Then
                    SavePage = True
                    RefreshSchedule()
                ElseIf Staffs.Save(StaffId, PnlStaff) Then
                    SavePage = True
                    RefreshSchedule()
                Else
                    SavePage = False
                End If

            Case "Client Info", "Billing && Purchasing"

                If EnClientName.Enabled Then
                    If Client.Save(Me) Then SavePage = True Else SavePage = False
                Else
                    SavePage = True
                End If

            Case "Facility Info"

                SaveFacilityInfo()
                SavePage = True

            Case "Billing && Invoicing Defaults"

                SavePage = SaveOtherInfo()


            Case "General Defaults"

                SavePage = SaveOtherInfo()

            Case "Client Communications"

                SavePage = SaveDocumentInfo()

            Case "Email Settings"

                SavePage = SaveEmailInfo()

            Case Else

                SavePage = True

        End Select


    End Function

    Private Shared Sub OnRowChanged(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs)
    End Sub

    ''' <summary>
    ''' Demo mode blocks only printing, while the preview still opens.
    ''' </summary>
    Private Sub INPrintPreview_Printing(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PrintingEventArgs) Handles INPrintPreview.Printing
        If Security.Demo Then
            MsgBox("Unable to print in demonstration mode.  Please use Print Preview to see the report or purchase the program.", , Security.Title)
            e.Cancel = True
        End If
    End Sub


    ''' <summary>
    ''' Action "A" adds a row, "D" deletes by Key, and "U" updates by Key. Any other action string
    ''' is ignored. Rows are matched on the Key column, and only the first match is changed.
    ''' </summary>
    Public Sub RemoteModify(ByVal R As DataRow, ByVal Action As String) Handles CalSync.RemoteModify

        Dim L As Integer
        Dim I As Integer
        Dim NewRow As DataRow

        ' The sync thread raises this; the bound schedule table is changed on the window's thread.
        If InvokeRequired Then
            ' Invoke blocks the sync thread until the change has been applied on the window's
            ' thread.
            Invoke(New Action(Of DataRow, String)(AddressOf RemoteModify), R, Action)
            Exit Sub
        End If

        If Action = "A" Then

            Try

                NewRow = DsSchedule.Tables("Appointments").NewRow

                For L = 0 To DsSchedule.Tables("Appointments").Columns.Count - 1
                    ' Values are copied by column position, so R must list its columns in the same
                    ' order as the bound table.
                    NewRow.Item(L) = R.Item(L)
                Next L

                DsSchedule.Tables("Appointments").Rows.Add(NewRow)
                ' AcceptChanges makes the incoming row count as already stored, so the window's
                ' own save does not insert it again.
                NewRow.AcceptChanges()

            Catch ex As Exception
            End Try

        ElseIf Action = "D" Then

            Try

                For L = 0 To DsSchedule.Tables("Appointments").Rows.Count - 1
                    If (R.Item("Key") = DsSchedule.Tables("Appointments").Rows(L).Item("Key")) Then
                        DsSchedule.Tables("Appointments").Rows(L).Delete()
                        ' After Delete, AcceptChanges removes the row from the table outright
                        ' instead of leaving it pending deletion.
                        DsSchedule.Tables("Appointments").Rows(L).AcceptChanges()
                        Exit For
                    End If
                Next

            Catch ex As Exception
            End Try

        ElseIf Action = "U" Then

            Try

                For L = 0 To DsSchedule.Tables("Appointments").Rows.Count - 1
                    If (R.Item("Key") = DsSchedule.Tables("Appointments").Rows(L).Item("Key")) Then
                        For I = 0 To DsSchedule.Tables("Appointments").Columns.Count - 1
                            If DsSchedule.Tables("Appointments").Columns(I).ColumnName <> "Key" Then
                                ' Byte arrays are compared by content through their hex strings,
                                ' because Equals on arrays compares references and would report
                                ' every array as changed.
                                If R.Item(I).ToString = "System.Byte[]" Then
                                    If (BitConverter.ToString(DsSchedule.Tables("Appointments").Rows(L).Item(I)) = _
                                        BitConverter.ToString(R.Item(I))) = False Then
                                        DsSchedule.Tables("Appointments").Rows(L).Item(I) = R.Item(I)
                                    End If
                                Else
                                    If Not DsSchedule.Tables("Appointments").Rows(L).Item(I).Equals(R.Item(I)) Then
                                        DsSchedule.Tables("Appointments").Rows(L).Item(I) = R.Item(I)
                                    End If
                                End If
                            End If
                        Next I
                        ' Only columns that differ are written, and the row is then marked
                        ' unchanged so the remote update is not sent back as a local edit.
                        DsSchedule.Tables("Appointments").Rows(L).AcceptChanges()
                        Exit For
                    End If
                Next L

            Catch ex As Exception
            End Try
        End If


    End Sub

End Class
