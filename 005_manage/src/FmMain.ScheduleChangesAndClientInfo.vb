' Handles the schedule views and the client information panel of the main form. Pressing Delete in
' any schedule view removes the selected appointments. Property changes on appointments are saved
' through CAppointment and then pushed to the database with the DA adapter on DsSchedule.
' DInfo.Tag set to "NoEvents" blocks re-entry while a save runs, and OnStart blocks owner
' filtering. On the client side, search and add load a Client and fill the panel, and phone ('P'),
' email ('E') and doctor ('D') rows in ClientLists are added, edited or deleted by SQL, after
' which the matching Client.Populate method refreshes the grid.
Option Explicit On 

Imports C1.Win.C1TrueDBGrid
Imports Infragistics.Win.UltraWinSchedule

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' One handler serves the day, week and month views, so Delete behaves the same in each.
    ''' </summary>
    Private Sub D_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles _
        DDay.KeyDown, DWeek.KeyDown, DMonth.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Remove Appointment from View and Database.
            Dim I As Short
            Dim Count As Short

            ' Count is read once and index 0 is passed on every pass, so this relies on
            ' DeleteAppointment dropping that appointment from SelectedAppointments. With nothing
            ' selected, Count is 0 and the loop body never runs.
            I = 0
            Count = CType(DInfo.SelectedAppointments.Count(), Short)
            While I <> Count
                Me.DeleteAppointment(DInfo.SelectedAppointments(0), False)
                I = CType((I + 1S), Short)
            End While
            ' Marking the key handled and suppressed keeps the view from acting on Delete itself
            ' after the appointments are gone.
            e.Handled = True
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Writes pending changes in the "Appointments" table of DsSchedule back through DA. If DA has
    ''' not been created, nothing is saved, and failures are shown as a message instead of being
    ''' thrown to the caller.
    ''' </summary>
    Public Sub SaveAppointments()
        Dim OB As CADORecordset
        OB = New CADORecordset
        If Not (DA Is Nothing) Then
            Try
                DA.Update(DsSchedule, "Appointments")
            Catch ex As Exception
                MsgBox("Unable to save appointments: " & ex.Message, , Security.Title)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Recomputes which owner columns the views show whenever the owner list selection changes. It
    ''' is skipped while OnStart is set, so setup code can change the list or dates without
    ''' triggering it.
    ''' </summary>
    Private Sub LBOwners_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LBOwners.SelectedIndexChanged
        If OnStart Then Exit Sub

        Dim I As Short
        Dim J As Object
        For I = 0S To CType(DInfo.Owners.Count - 1S, Short)
            ' With "All" selected, owner 0 keeps its current visibility. Any other owner with a
            ' non-numeric key is hidden, and a numeric key is treated as a staff id (e.g. key "12"
            ' becomes 12) and shown only if Staffs.IsVisible allows it on the active day.
            If LBOwners.SelectedItem = "All" And I > 0 Then
                If Not (IsNumeric(DInfo.Owners(I).Key)) Then
                    DInfo.Owners(I).Visible = False
                Else
                    DInfo.Owners(I).Visible = Staffs.IsVisible(CType(DInfo.Owners(I).Key, Short), DInfo.ActiveDay.Date)
                End If
            Else
                ' Otherwise every owner, including index 0, starts hidden. It is shown again only
                ' if its Name matches a selected item, its key is numeric, and that staff member
                ' is visible on the active day.
                DInfo.Owners(I).Visible = False
                For Each J In LBOwners.SelectedItems
                    If DInfo.Owners(I).Name = J Then
                        If IsNumeric(DInfo.Owners(I).Key) Then
                            If Staffs.IsVisible(CType(DInfo.Owners(I).Key, Short), DInfo.ActiveDay.Date) Then
                                DInfo.Owners(I).Visible = True
                            End If
                        End If
                    End If
                Next
            End If
        Next
        ' Each view is updated so it redraws with the new owner visibility.
        DDay.Update()
        DMonth.Update()
        DCalendar.Update()
        DWeek.Update()
    End Sub


    ''' <summary>
    ''' Wraps the control's Appointment in a CAppointment with status UNKNOWN, lets it save itself,
    ''' and then flushes the dataset through SaveAppointments. Callers set DInfo.Tag to "NoEvents"
    ''' around this call so the save does not re-enter the change handler.
    ''' </summary>
    Private Sub AppointmentChanged(ByRef App As Appointment)
        Dim APP_ As CAppointment
        APP_ = New CAppointment(App, DialogStatus.UNKNOWN)
        APP_.SaveAppointment()
        SaveAppointments()
    End Sub


    ''' <summary>
    ''' Turns control-level property notifications into database saves, but only for changes whose
    ''' source is an appointment.
    ''' </summary>
    Private Sub DInfo_CalendarInfoChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.CalendarInfoChangedEventArgs) Handles DInfo.CalendarInfoChanged
        Dim App As Appointment
        Dim PropChInfo As Infragistics.Shared.PropChangeInfo
        Dim NewProp As PropertyIds
        ' Saving can raise further CalendarInfoChanged events. The "NoEvents" tag, set before each
        ' save and cleared after it, stops that from recursing.
        If DInfo.Tag = "NoEvents" Then Exit Sub
        Try
            ' FindSource returns Nothing when the change did not come from an Appointment (for
            ' example an owner), and the event is then ignored.
            App = CType(e.PropChangeInfo.FindSource(GetType(Appointment)), Appointment)
            If Not App Is Nothing Then

                PropChInfo = e.PropChangeInfo.FindTrigger(App)

                If Not (PropChInfo Is Nothing) Then
                    ' All three case groups run the same guarded save; any property id not listed
                    ' leaves the appointment unsaved.
                    NewProp = CType(PropChInfo.PropId, PropertyIds)
                    Select Case NewProp

                        Case CType(7, PropertyIds), CType(29, PropertyIds)
                            ' Appointment Date or time has been changed, need to save.
                            DInfo.Tag = "NoEvents"
                            Call AppointmentChanged(App)
                            DInfo.Tag = ""
                        Case CType(8, PropertyIds), CType(253, PropertyIds)
                            ' Another property of the appointment has changed - save it
                            DInfo.Tag = "NoEvents"
                            Call AppointmentChanged(App)
                            DInfo.Tag = ""
                        Case CType(240, PropertyIds)
                            ' We need to save the new appointment owners association
                            DInfo.Tag = "NoEvents"
                            Call AppointmentChanged(App)
                            DInfo.Tag = ""
                    End Select
                End If
            End If
        Catch ex As Exception
            ' The tag is cleared on failure too; otherwise every later change event would be
            ' ignored.
            DInfo.Tag = ""
            MsgBox("Unable to save appointment: " & ex.Message, , Security.Title)
        End Try
    End Sub

    ''' <summary>
    ''' Cancelling the edit here and in the two handlers below blocks in-place text editing of
    ''' appointments in all three views.
    ''' </summary>
    Private Sub DDay_BeforeAppointmentEdited(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.CancelableAppointmentEventArgs) Handles DDay.BeforeAppointmentEdited
        e.Cancel = True
    End Sub

    Private Sub DMonth_BeforeAppointmentEdit(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeAppointmentEditEventArgs) Handles DMonth.BeforeAppointmentEdit
        e.Cancel = True
    End Sub


    Private Sub DWeek_BeforeAppointmentEdit(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeAppointmentEditEventArgs) Handles DWeek.BeforeAppointmentEdit
        e.Cancel = True
    End Sub

#Region "Resize Screens"

    ''' <summary>
    ''' Repaints every schedule view and the owner list together so they stay visually in step.
    ''' </summary>
    Private Sub RefreshSchedule()
        DDay.Refresh()
        DWeek.Refresh()
        DMonth.Refresh()
        DCalendar.Refresh()
        LBOwners.Refresh()
    End Sub

#End Region

#Region "Client Procedures"

    ''' <summary>
    ''' Stretches the notes box so it ends 5 pixels above the add-note button. For example, notes
    ''' Top 100 and button Top 400 give a height of 295.
    ''' </summary>
    Private Sub ResizeClientInfo()
        EnClientNotes.Height = (Me.PBClientAddNote.Top - Me.EnClientNotes.Top) - 5
    End Sub

    Private Sub pnlClientinfo_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlClientInfo.Resize
        ResizeClientInfo()
    End Sub

    ''' <summary>
    ''' Saves the current tab's page first, so the preview reflects any edits. It then shows a
    ''' non-modal preview owned by this form, with the client-info report for the current Client.
    ''' </summary>
    Private Sub PBClientView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientView.Click
        Dim FM As FmPreview
        Dim RepSet As CReport
        FM = New FmPreview
        RepSet = New CReport
        SavePage(Me.TBClient.SelectedTab.Text)
        RepSet.Client = Client
        RepSet.rptClientInfo = True
        FM.RptSettings = RepSet
        FM.Show(Me)
    End Sub

    Private Sub PBClientPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientPrint.Click
        Dim RepSet As CReport
        Dim R1 As DataDynamics.ActiveReports.ActiveReport3
        RepSet = New CReport
        SavePage(Me.TBClient.SelectedTab.Text)
        ' The demo check comes after SavePage, so the page is still saved even though printing is
        ' refused.
        If Security.Demo = True Then
            MsgBox("Unable to print in demonstration mode.  Please use Print Preview to see the report or purchase the program.", , Security.Title)
            Exit Sub
        End If
        RepSet.Client = Client
        RepSet.rptClientInfo = True
        R1 = RepSet.GetReport
        R1.Document.Name = Security.Title
        ' Print errors are reported to the user instead of ending the handler with an exception.
        Try
            R1.Document.Print(False, True)
        Catch Ex As Exception
            MsgBox("Unable to print: " & Ex.Message, , Security.Title)
        End Try
        R1 = Nothing
    End Sub

    ''' <summary>
    ''' Fills the height combo from ListCode rows with ListCode = 1, and the trainer combo from
    ''' Staffs.
    ''' </summary>
    Private Sub PopulateClientCombos()
        Dim Ob As CADORecordset
        Dim SQL As String

        Ob = New CADORecordset

        ' Populate Height Combo from Listcodes.
        SQL = "Select Code, Description, LanguageCode, SubList, Conversion from ListCode where ListCode = 1"
        Ob.Open(SQL, DB)
        Ob.MoveFirst()

        While Not Ob.EOF
            ' Fields(1) is Description, by the column order of the SELECT above.
            Me.CmClientHeight.Items.Add(Ob.Fields(1).Value)
            Ob.MoveNext()
        End While
        Ob.Close()
        Staffs.PopulateCombo(Me.CmClientTrainer, False, True)
    End Sub

    ''' <summary>
    ''' Resets direct children of pnlClientInfo by matching the exact runtime type name, so
    ''' subclasses and controls nested inside group boxes are not reached. Grids are matched but
    ''' left unchanged. The local DB here hides the form-level DB used elsewhere.
    ''' </summary>
    Public Sub ClearClient()
        Dim Ctl As Control
        Dim DB As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Dim GR As C1TrueDBGrid
        Dim ch As CheckBox
        Dim cm As ComboBox
        Dim pbBox As PictureBox

        For Each Ctl In pnlClientInfo.Controls
            Select Case Ctl.GetType.Name
                Case "UltraCalendarCombo"
                    DB = CType(Ctl, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)
                    DB.Text = ""
                Case "C1TrueDBGrid"
                    GR = CType(Ctl, C1TrueDBGrid)
                Case "CheckBox"
                    ch = CType(Ctl, CheckBox)
                    ch.Checked = False
                Case "ComboBox"
                    cm = CType(Ctl, ComboBox)
                    cm.SelectedIndex = -1
                Case "TextBox"
                    Ctl.Text = ""
                Case "PictureBox"
                    pbBox = CType(Ctl, PictureBox)
                    pbBox.Image = Nothing
            End Select
        Next
        LClientName.Text = ""
    End Sub

    ''' <summary>
    ''' Uses the same exact type-name matching as ClearClient. Picture boxes and labels are not
    ''' listed, so their Enabled state is left as it was. Disabling a GroupBox also disables the
    ''' controls inside it.
    ''' </summary>
    Public Sub EnableDisableClient(ByVal Enable As Boolean)
        Dim Ctl As Control

        For Each Ctl In pnlClientInfo.Controls
            Select Case Ctl.GetType.Name

                Case "UltraCalendarCombo", "CheckBox", "ComboBox", "C1TrueDBGrid", "TextBox", "Button", "GroupBox"
                    Ctl.Enabled = Enable
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Saves the current page and runs the search dialog modally, then returns to the first tab. A
    ''' ClientId of -1 means no client was picked, so the panel is emptied and disabled.
    ''' </summary>
    Private Sub PBClientSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientSearch.Click
        Dim FM As FmClientSearch
        Dim Due As DateTime
        FM = New FmClientSearch
        SavePage(Me.TBClient.SelectedTab.Text)
        FM.ShowDialog(Me)
        TBClient.SelectedTab = TBClient.Tabs(0)

        If FM.ClientId <> -1 Then
            Client.GetClient(FM.ClientId)
            Client.PopulateClientScreen(Me)
            ' Set the valid start date to be today and the end date to the end of this month
            OnStart = True
            ' This gives the last day of the current month. For 15 March: plus one month is 15
            ' April, minus 15 days is 31 March. For 31 January: plus one month is 28 February
            ' (non-leap year), minus 28 days is 31 January.
            Due = System.DateTime.Now.AddMonths(1)
            Due = Due.AddDays((Due.Day * -1))
            CmClientStart.Value = System.DateTime.Now
            CmClientEnd.Value = Due
            OnStart = False
        Else
            Client.Clear()
            ClearClient()
            EnableDisableClient(False)
            LClientName.Text = "<None>"
        End If
    End Sub

    Private Sub PBAddClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAddClient.Click
        Dim FM As FmAddClient
        Dim Due As DateTime
        Dim SQL As String
        Dim OB As CADORecordset
        FM = New FmAddClient
        OB = New CADORecordset
        SavePage(Me.TBClient.SelectedTab.Text)
        ' In demo mode, a client count of 2 or more stops the add before the dialog opens.
        If Security.Demo = True Then
            SQL = "Select Count(ClientId) from Client "
            OB.Open(SQL, DB)

            If OB.Fields(0).Value >= 2 Then
                MsgBox("The demo only allows two clients in the program.  Please purchase " & Security.Title & " to allow unlimited clients to be added.", , Security.Title)
                Exit Sub
            Else
                OB.Close()
            End If
        End If
        FM.ShowDialog(Me)

        If FM.ClientId <> -1 Then
            Client.GetClient(FM.ClientId)
            Client.PopulateClientScreen(Me)
            ' This gives the last day of the month three months ahead. For 15 March: plus four
            ' months is 15 July, minus 15 days is 30 June. Unlike search, OnStart is not raised
            ' around these assignments.
            Due = System.DateTime.Now.AddMonths(4)
            Due = Due.AddDays((Due.Day * -1))
            CmClientStart.Value = System.DateTime.Now
            CmClientEnd.Value = Due
            TBClient.SelectedTab = TBClient.Tabs(0)
        End If
    End Sub

    ''' <summary>
    ''' Asks for a phone entry in FmInput with type "P"; a blank or all-space Val1 means nothing is
    ''' saved.
    ''' </summary>
    Private Sub PBAddPhone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAddPhone.Click
        Dim OB As CADORecordset
        Dim FM As FmInput
        Dim SQL As String
        Dim ListId As Integer
        OB = New CADORecordset
        FM = New FmInput
        FM.ScreenType = "P"
        FM.ShowDialog()
        If Len(Trim(FM.Val1)) > 0 Then
            SQL = "Select Max(ListId) from ClientLists where ListType = 'P' and ClientId = "
            SQL = SQL & CStr(Client.ClientId)
            OB.Open(SQL, DB)
            ' Max returns NULL when the client has no phone rows, so numbering starts at 1.
            ' Otherwise it continues past the highest id, so with ids 1 and 3 the new row gets 4.
            If IsDBNull(OB.Fields(0).Value) Then
                ListId = 1
            Else
                ListId = OB.Fields(0).Value + 1
            End If
            OB.Close()
            SQL = "Insert into ClientLists (ClientId, ListId, ListType, Value1, "
            SQL = SQL & "Value2, CreateDate) "
            SQL = SQL & "Values (" & CStr(Client.ClientId) & ", " & CStr(ListId)
            ' Single quotes are doubled so user text stays inside the SQL string literals.
            SQL = SQL & ", 'P', '" & Replace(FM.Val1, "'", "''") & "', '" & Replace(FM.Val2, "'", "''")
            ' CreateDate uses the invariant culture with a fixed pattern, so regional settings
            ' cannot change the text sent to the database.
            SQL = SQL & "', '" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "')"
            ' Reloading the phone grid after the insert shows the new row.
            DC.Execute(SQL)
            Client.PopulateClientPhone(Me)
        End If
    End Sub

    ''' <summary>
    ''' Edits the selected phone row. The row is found by client, the grid's ListId column and type
    ''' 'P', and Val1/Val2 are prefilled from grid columns 0 and 1.
    ''' </summary>
    Private Sub PBEditPhone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBEditPhone.Click
        Dim FM As FmInput
        Dim SQL As String

        FM = New FmInput
        If GRClientPhone.Row = -1 Or GRClientPhone.Splits(0).Rows.Count = 0 Then
            MsgBox("Select a Phone Number to modify it.", , Security.Title)
            Exit Sub
        End If
        FM.ScreenType = "P"
        FM.Val1 = CStr(GRClientPhone.Columns(0).Value)
        FM.Val2 = CStr(GRClientPhone.Columns(1).Value)
        FM.ShowDialog()
        If Len(Trim(FM.Val1)) > 0 Then
            SQL = "Update ClientLists Set Value1 = '" & Replace(FM.Val1, "'", "''") & "', "
            SQL = SQL & "Value2 = '" & Replace(FM.Val2, "'", "''") & "' where ClientId = "
            SQL = SQL & Client.ClientId.ToString & " and "
            SQL += "ListId = " & GRClientPhone.Columns("ListId").Value & " and "
            SQL = SQL + "ListType = 'P' "
            DC.Execute(SQL)
            Client.PopulateClientPhone(Me)
        End If
    End Sub

    ''' <summary>
    ''' Same guard as the edit handler, but it exits silently, so double-clicking an empty grid
    ''' shows no message.
    ''' </summary>
    Private Sub GRClientPhone_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GRClientPhone.DoubleClick
        If GRClientPhone.Row = -1 Or GRClientPhone.Splits(0).Rows.Count = 0 Then Exit Sub
        PBEditPhone_Click(Me, Nothing)
    End Sub


    ''' <summary>
    ''' Deletes the selected phone row after a Yes/No confirmation, matched by type, ListId and
    ''' ClientId.
    ''' </summary>
    Private Sub PBRemovePhone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRemovePhone.Click
        Dim SQL As String
        Dim Result As Integer
        If GRClientPhone.Row = -1 Or GRClientPhone.Splits(0).Rows.Count = 0 Then
            MsgBox("Select a Phone Number to delete it.", , Security.Title)
            Exit Sub
        End If
        Result = MsgBox("Are you sure you want to delete this Phone Number?", MsgBoxStyle.YesNo, Security.Title)
        If Result = MsgBoxResult.Yes Then
            SQL = "Delete from ClientLists where ListType = 'P' and ListId = " & GRClientPhone.Columns("ListId").Value.ToString & " and "
            SQL = SQL + "ClientId = " & Client.ClientId.ToString
            DC.Execute(SQL)
            Client.PopulateClientPhone(Me)
        End If
    End Sub

    ''' <summary>
    ''' Same add pattern as phones, with type 'E' and its own ListId sequence per client.
    ''' </summary>
    Private Sub PBAddEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAddEmail.Click
        Dim OB As CADORecordset
        Dim FM As FmInput
        Dim SQL As String
        Dim ListId As Integer

        OB = New CADORecordset
        FM = New FmInput
        FM.ScreenType = "E"
        FM.ShowDialog()
        If Len(Trim(FM.Val1)) > 0 Then
            SQL = "Select Max(ListId) from ClientLists where ListType = 'E' and ClientId = "
            SQL = SQL & CStr(Client.ClientId)
            OB.Open(SQL, DB)
            If IsDBNull(OB.Fields(0).Value) Then
                ListId = 1
            Else
                ListId = OB.Fields(0).Value + 1
            End If
            OB.Close()
            SQL = "Insert into ClientLists (ClientId, ListId, ListType, Value1, "
            SQL = SQL & "Value2, CreateDate) "
            SQL = SQL & "Values (" & CStr(Client.ClientId) & ", " & CStr(ListId)
            SQL = SQL & ", 'E', '" & Replace(FM.Val1, "'", "''") & "', '" & Replace(FM.Val2, "'", "''")
            SQL = SQL & "', '" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "')"
            DC.Execute(SQL)
            Client.PopulateClientEmail(Me)
        End If
    End Sub

    ''' <summary>
    ''' Same edit pattern as phones, for the email grid and type 'E'.
    ''' </summary>
    Private Sub PBEditEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBEditEmail.Click
        Dim FM As FmInput
        Dim SQL As String

        FM = New FmInput
        If GRClientEmail.Row = -1 Or GRClientEmail.Splits(0).Rows.Count = 0 Then
            MsgBox("Select an Email to edit it.", , Security.Title)
            Exit Sub
        End If
        FM.ScreenType = "E"
        FM.Val1 = CStr(GRClientEmail.Columns(0).Value)
        FM.Val2 = CStr(GRClientEmail.Columns(1).Value)
        FM.ShowDialog()
        If Len(Trim(FM.Val1)) > 0 Then
            SQL = "Update ClientLists Set Value1 = '" & Replace(FM.Val1, "'", "''") & "', "
            SQL = SQL & "Value2 = '" & Replace(FM.Val2, "'", "''") & "' where ClientId = "
            SQL = SQL & Client.ClientId.ToString & " and "
            SQL = SQL + "ListId = " & GRClientEmail.Columns("ListId").Value & " and "
            SQL = SQL + "ListType = 'E' "
            DC.Execute(SQL)
            Client.PopulateClientEmail(Me)
        End If
    End Sub

    Private Sub GRClientEmail_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GRClientEmail.DoubleClick
        If GRClientEmail.Row = -1 Or GRClientEmail.Splits(0).Rows.Count = 0 Then Exit Sub
        PBEditEmail_Click(Me, Nothing)
    End Sub

    ''' <summary>
    ''' Same confirmed delete as phones, for type 'E'.
    ''' </summary>
    Private Sub PBRemoveEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRemoveEmail.Click
        Dim SQL As String
        Dim Result As Integer

        If GRClientEmail.Row = -1 Or GRClientEmail.Splits(0).Rows.Count = 0 Then
            MsgBox("Select an Email to delete it.", , Security.Title)
            Exit Sub
        End If
        Result = MsgBox("Are you sure you want to delete this Email?", MsgBoxStyle.YesNo, Security.Title)
        If Result = MsgBoxResult.Yes Then
            SQL = "Delete from ClientLists where ListType = 'E' and ListId = " & GRClientEmail.Columns("ListId").Value.ToString & " and "
            SQL = SQL + "ClientId = " & Client.ClientId.ToString
            DC.Execute(SQL)
            Client.PopulateClientEmail(Me)
        End If
    End Sub

    ''' <summary>
    ''' Doctor entries follow the phone pattern with type 'D', but also store a third value, Val3,
    ''' in Value3.
    ''' </summary>
    Private Sub PBAddDoctor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAddDoctor.Click
        Dim OB As CADORecordset
        Dim FM As FmInput
        Dim SQL As String
        Dim ListId As Integer

        OB = New CADORecordset
        FM = New FmInput
        FM.ScreenType = "D"
        FM.ShowDialog()
        If Len(Trim(FM.Val1)) > 0 Then
            SQL = "Select Max(ListId) from ClientLists where ListType = 'D' and ClientId = "
            SQL = SQL & CStr(Client.ClientId)
            OB.Open(SQL, DB)
            If IsDBNull(OB.Fields(0).Value) Then
                ListId = 1
            Else
                ListId = OB.Fields(0).Value + 1
            End If
            OB.Close()
            SQL = "Insert into ClientLists (ClientId, ListId, ListType, Value1, "
            SQL = SQL & "Value2, Value3, CreateDate) "
            SQL = SQL & "Values (" & CStr(Client.ClientId) & ", " & CStr(ListId)
            SQL = SQL & ", 'D', '" & Replace(FM.Val1, "'", "''") & "', '" & Replace(FM.Val2, "'", "''")
            SQL = SQL & "', '" & Replace(FM.Val3, "'", "''") & "', '" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "')"
            DC.Execute(SQL)
            Client.PopulateClientDoctor(Me)
        End If
    End Sub

    ''' <summary>
    ''' Prefills all three values from grid columns 0 to 2 and updates Value1 to Value3 for the row
    ''' matched by client, ListId and type 'D'.
    ''' </summary>
    Private Sub PBEditDoctor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBEditDoctor.Click
        Dim FM As FmInput
        Dim SQL As String

        FM = New FmInput
        If GRClientDoctors.Row = -1 Or GRClientDoctors.Splits(0).Rows.Count = 0 Then
            MsgBox("Select a Doctor to edit.", , Security.Title)
            Exit Sub
        End If
        FM.ScreenType = "D"
        FM.Val1 = CStr(GRClientDoctors.Columns(0).Value)
        FM.Val2 = CStr(GRClientDoctors.Columns(1).Value)
        FM.Val3 = CStr(GRClientDoctors.Columns(2).Value)
        FM.ShowDialog()
        If Len(Trim(FM.Val1)) > 0 Then
            SQL = "Update ClientLists Set Value1 = '" & Replace(FM.Val1, "'", "''") & "', "
            SQL = SQL & "Value2 = '" & Replace(FM.Val2, "'", "''") & "', Value3 = '"
            SQL = SQL & Replace(FM.Val3, "'", "''") & "' where ClientId = "
            SQL = SQL & Client.ClientId.ToString & " and "
            SQL = SQL + "ListId = " & GRClientDoctors.Columns("ListId").Value.ToString & " and "
            SQL = SQL + "ListType = 'D' "
            DC.Execute(SQL)
            Client.PopulateClientDoctor(Me)
        End If
    End Sub

    Private Sub GRClientDoctors_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GRClientDoctors.DoubleClick
        If GRClientDoctors.Row = -1 Or GRClientDoctors.Splits(0).Rows.Count = 0 Then Exit Sub
        PBEditDoctor_Click(Me, Nothing)
    End Sub

    ''' <summary>
    ''' Same confirmed delete as phones, for type 'D'.
    ''' </summary>
    Private Sub PBRemoveDoctor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRemoveDoctor.Click
        Dim SQL As String
        Dim Result As Integer

        If GRClientDoctors.Row = -1 Or GRClientDoctors.Splits(0).Rows.Count = 0 Then
            MsgBox("Select a doctor to delete.", , Security.Title)
            Exit Sub
        End If
        Result = MsgBox("Are you sure you want to delete this doctor?", MsgBoxStyle.YesNo, Security.Title)
        If Result = MsgBoxResult.Yes Then
            SQL = "Delete from ClientLists where ListType = 'D' and ListId = " & GRClientDoctors.Columns("ListId").Value.ToString & " and "
            SQL = SQL + "ClientId = " & Client.ClientId.ToString
            DC.Execute(SQL)
            Client.PopulateClientDoctor(Me)
        End If
    End Sub

    ''' <summary>
    ''' Puts a timestamped header line and a blank line ahead of the existing notes.
    ''' </summary>
    Private Sub PBClientAddNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientAddNote.Click
        Dim S As String
        S = "*** " & Now & "*** " & vbCrLf & vbCrLf
        EnClientNotes.Text = S & EnClientNotes.Text
        EnClientNotes.Focus()
        ' Len(S) - 2 places the cursor just after the first line break, at the start of the empty
        ' line between the header and the older notes.
        EnClientNotes.SelectionStart = Len(S) - 2
        EnClientNotes.SelectionLength = 0
    End Sub

#End Region

End Class
