' Loads practitioners and appointments from the OleDb connection DB into DsSchedule as the
' "Owners" and "Appointments" tables, and binds both tables by those names to the schedule
' component DInfo. GetScheduleData must therefore run before SetAppointmentBindings and
' SetOwnerBindings, and AddOwnerInformation reads DInfo.Owners only after binding has filled it.
' The appointments adapter is given parameterized insert, update and delete commands. Update and
' delete match rows on their originally loaded values, so a row changed elsewhere in between is
' not overwritten. After each insert, OnRowUpdated copies the database-generated key back into the
' row. The radio-button handlers switch between the day, week and month views.
Imports System
Imports System.Drawing
Imports System.Data
Imports System.Data.OleDb
Imports System.Globalization
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Shared
Imports Microsoft.Win32
Imports C1.Win.C1TrueDBGrid
Imports System.Math

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    'Gets the update command for the appointments data adapter.
    Private Function GetUpdateCommand() As OleDbCommand

        ' OleDb binds "?" placeholders by position, not by name, so the parameters below must be
        ' added in exactly the order their marks appear in the SQL: 14 for the SET list, then 10
        ' for the WHERE clause, 24 in all.
        Dim updateCmd As New OleDbCommand()

        ' Assign the SQL string to the UpdateCommand.
        updateCmd.CommandText = "UPDATE Appointments SET AllDayEvent = ?, AllProperties = ?, " _
            + "EndDateTime = ?, OwnerKey = ?, StartDateTime = ?, Subject = ?, Description = ?, " _
            + "ReminderEnabled = ?, ReminderInterval = ?, ReminderUnits=?, RecurrenceId = ?, Recurrence = ?, " _
            + "OriginalStartDateTime = ?, DataKey = ? " _
            + "WHERE ([Key] = ?) AND (AllDayEvent = ?) AND (AllProperties = ? OR ? IS NULL AND " _
            + "AllProperties IS NULL) AND (EndDateTime = ?) AND (OwnerKey = ? OR ? IS NULL AND " _
            + "OwnerKey IS NULL) AND (StartDateTime = ?) AND (Subject = ? OR ? IS NULL AND " _
            + "Subject IS NULL)"

        ' Assign the connection to UpdateCommand.
        updateCmd.Connection = DB

        ' Create the parameters.
        Dim columnParameter As OleDbParameter
        ' Parameters built with only a source column bind the row's Current version, which is the
        ' value being written.
        columnParameter = New OleDbParameter("AllDayEvent", OleDbType.Boolean, 2, "AllDayEvent")
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("AllProperties", OleDbType.VarBinary, 0, "AllProperties")
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("EndDateTime", OleDbType.DBTimeStamp, 0, "EndDateTime")
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("OwnerKey", OleDbType.VarWChar, 50, "OwnerKey")
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("StartDateTime", OleDbType.DBTimeStamp, 0, "StartDateTime")
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Subject", OleDbType.VarWChar, 255, "Subject")
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Description", OleDbType.VarWChar, 255, "Description")
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("ReminderEnabled", OleDbType.Boolean, 0, "ReminderEnabled")
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("ReminderInterval", OleDbType.Integer, 0, "ReminderInterval")
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("ReminderUnits", OleDbType.Integer, 0, "ReminderUnits")
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("RecurrenceId", OleDbType.Guid, 0, "RecurrenceId")
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Recurrence", OleDbType.VarBinary, 0, "Recurrence")
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("OriginalStartDateTime", OleDbType.DBTimeStamp, 0, "OriginalStartDateTime")
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("DataKey", OleDbType.VarWChar, 50, "DataKey")
        updateCmd.Parameters.Add(columnParameter)
        ' From here on, parameters bind DataRowVersion.Original, the values as first loaded or
        ' last accepted, so the WHERE clause finds the row as it was. Only Key, AllDayEvent,
        ' AllProperties, EndDateTime, OwnerKey, StartDateTime and Subject are compared, so other
        ' users' changes to other columns are not detected.
        columnParameter = New OleDbParameter("Original_Key", OleDbType.Integer, 0, ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Key", DataRowVersion.Original, Nothing)
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Original_AllDayEvent", OleDbType.Boolean, 2, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AllDayEvent", DataRowVersion.Original, Nothing)
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Original_AllProperties", OleDbType.VarBinary, 0, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AllProperties", DataRowVersion.Original, Nothing)
        updateCmd.Parameters.Add(columnParameter)
        ' The second copy fills the "? IS NULL" mark, so a column that was originally NULL still
        ' matches. "AllProperties = NULL" is never true, but "NULL IS NULL AND AllProperties IS
        ' NULL" is.
        columnParameter = New OleDbParameter("Original_AllProperties1", OleDbType.VarBinary, 0, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AllProperties", DataRowVersion.Original, Nothing)
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Original_EndDateTime", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EndDateTime", DataRowVersion.Original, Nothing)
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Original_OwnerKey", OleDbType.VarWChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OwnerKey", DataRowVersion.Original, Nothing)
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Original_OwnerKey1", OleDbType.VarWChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OwnerKey", DataRowVersion.Original, Nothing)
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Original_StartDateTime", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StartDateTime", DataRowVersion.Original, Nothing)
        updateCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Original_Subject", OleDbType.VarWChar, 255, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Subject", DataRowVersion.Original, Nothing)
        updateCmd.Parameters.Add(columnParameter)
        ' Example: a row whose Subject was NULL when loaded binds DBNull to both Subject
        ' parameters and matches through the IS NULL branch. If someone else changed its
        ' EndDateTime meanwhile, no row matches and the adapter reports a concurrency failure.
        columnParameter = New OleDbParameter("Original_Subject1", OleDbType.VarWChar, 255, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Subject", DataRowVersion.Original, Nothing)
        updateCmd.Parameters.Add(columnParameter)

        Return updateCmd

    End Function

    'Gets the insert command for the appointments data adapter.
    Public Function GetInsertCommand() As OleDbCommand

        ' Key is left out because the database assigns it; OnRowUpdated then reads the new value
        ' back into the row.
        Dim insertCmd As New OleDbCommand()
        ' Assign the SQL string to the InsertCommand.
        insertCmd.CommandText = "INSERT INTO Appointments(AllDayEvent, AllProperties, " _
            + "EndDateTime, OwnerKey, StartDateTime, Subject, Description, ReminderEnabled, ReminderInterval, ReminderUnits, RecurrenceId, Recurrence, " _
            + "OriginalStartDateTime, DataKey) VALUES (?, ?, ?, ?, ?, " _
            + "?, ?, ?, ?, ?, ?, ?, ?, ?)"

        ' Assign the connection to InsertCommand.
        insertCmd.Connection = DB

        ' Create the parameters.
        Dim columnParameter As OleDbParameter
        ' These parameters follow the column order of the INSERT list one for one, 14 in all.
        columnParameter = New OleDbParameter("AllDayEvent", OleDbType.Boolean, 2, "AllDayEvent")
        insertCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("AllProperties", OleDbType.VarBinary, 0, "AllProperties")
        insertCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("EndDateTime", OleDbType.DBTimeStamp, 0, "EndDateTime")
        insertCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("OwnerKey", OleDbType.VarWChar, 50, "OwnerKey")
        insertCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("StartDateTime", OleDbType.DBTimeStamp, 0, "StartDateTime")
        insertCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Subject", OleDbType.VarWChar, 255, "Subject")
        insertCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Description", OleDbType.VarWChar, 255, "Description")
        insertCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("ReminderEnabled", OleDbType.Boolean, 0, "ReminderEnabled")
        insertCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("ReminderInterval", OleDbType.Integer, 0, "ReminderInterval")
        insertCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("ReminderUnits", OleDbType.Integer, 0, "ReminderUnits")
        insertCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("RecurrenceId", OleDbType.Guid, 0, "RecurrenceId")
        insertCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Recurrence", OleDbType.VarBinary, 0, "Recurrence")
        insertCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("OriginalStartDateTime", OleDbType.DBTimeStamp, 0, "OriginalStartDateTime")
        insertCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("DataKey", OleDbType.VarWChar, 50, "DataKey")
        insertCmd.Parameters.Add(columnParameter)

        Return insertCmd

    End Function

    'Gets the delete command for the appointments data adapter.
    Private Function GetDeleteCommand() As OleDbCommand

        ' The WHERE clause and its 10 parameters match the update command's, so a delete also
        ' fails when the row changed since it was loaded.
        Dim deleteCmd As New OleDbCommand()

        ' Assign the SQL string to the DeleteCommand.
        deleteCmd.CommandText = "DELETE FROM Appointments WHERE ([Key] = ?) AND (AllDayEvent = ?) " _
            + "AND (AllProperties = ? OR ? IS NULL AND AllProperties IS NULL) AND " _
            + "(EndDateTime = ?) AND (OwnerKey = ? OR ? IS NULL AND OwnerKey IS NULL) AND " _
            + "(StartDateTime = ?) AND (Subject = ? OR ? IS NULL AND Subject IS NULL)"

        ' Assign the connection to DeleteCommand.
        deleteCmd.Connection = DB

        ' Create the parameters.
        Dim columnParameter As OleDbParameter
        ' Original values are used because a deleted row has no Current version to read.
        columnParameter = New OleDbParameter("Original_Key", OleDbType.Integer, 0, ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Key", DataRowVersion.Original, Nothing)
        deleteCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Original_AllDayEvent", OleDbType.Boolean, 2, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AllDayEvent", DataRowVersion.Original, Nothing)
        deleteCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Original_AllProperties", OleDbType.VarBinary, 0, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AllProperties", DataRowVersion.Original, Nothing)
        deleteCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Original_AllProperties1", OleDbType.VarBinary, 0, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AllProperties", DataRowVersion.Original, Nothing)
        deleteCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Original_EndDateTime", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EndDateTime", DataRowVersion.Original, Nothing)
        deleteCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Original_OwnerKey", OleDbType.VarWChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OwnerKey", DataRowVersion.Original, Nothing)
        deleteCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Original_OwnerKey1", OleDbType.VarWChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OwnerKey", DataRowVersion.Original, Nothing)
        deleteCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Original_StartDateTime", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StartDateTime", DataRowVersion.Original, Nothing)
        deleteCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Original_Subject", OleDbType.VarWChar, 255, ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), "Subject", DataRowVersion.Original, Nothing)
        deleteCmd.Parameters.Add(columnParameter)
        columnParameter = New OleDbParameter("Original_Subject1", OleDbType.VarWChar, 255, ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), "Subject", DataRowVersion.Original, Nothing)
        deleteCmd.Parameters.Add(columnParameter)

        Return deleteCmd

    End Function

    ''' <summary>
    ''' Rebuilds DsSchedule from scratch. The Owners table must exist under that exact name for
    ''' SetOwnerBindings, and the Appointments table for SetAppointmentBindings.
    ''' </summary>
    Private Sub GetScheduleData()

        Dim dt As New DataTable
        Dim sql As String

        ' Removing the old tables lets this run again without adding a second table with the same
        ' name, which DataSet.Tables.Add would reject.
        DsSchedule.Tables.Clear()

        sql = "Select Practitioner_Code, Practitioner_Name, Email, "
        sql += "Visible, AllProperties, CalendarColor from Practitioner where "
        ' Only practitioners with FrontOfficeFlag 0 and a login become owners, plus the row with
        ' code -1, which is kept whatever its flags.
        sql += "((FrontOfficeFlag = 0 and not PractitionerLogin is null) or Practitioner_Code = -1) "
        ' Outside demo mode, practitioner code 1 is also left out of the owners list.
        If Not Security.Demo Then
            sql += "and Practitioner_Code <> 1 "
        End If

        Try
            DA = New OleDbDataAdapter(sql, DB)
            dt.Reset()
            DA.Fill(dt)
            ' The name must match the one passed to DInfo.DataBindingsForOwners.SetDataBinding.
            dt.TableName = "Owners"
            ' If the fill throws, the table is never added and the error is shown to the user.
            ' Binding to "Owners" later then has no table to find.
            DsSchedule.Tables.Add(dt)
        Catch ex As Exception
            MsgBox(ex.Message, , Security.Title)
        End Try

        ' A fresh table is needed because the previous one now belongs to DsSchedule, and a
        ' DataTable can belong to only one DataSet.
        dt = New DataTable
        sql = "Select [Key], Subject, Description, StartDateTime, EndDateTime, AllDayEvent, "
        sql += "ReminderEnabled, ReminderInterval, ReminderUnits, OwnerKey, RecurrenceId, "
        sql += "Recurrence, OriginalStartDateTime, AllProperties, DataKey from Appointments "

        Try
            ' DA is replaced here, so after this method it holds the appointments adapter. The
            ' commands and handlers attached below go to that adapter, not the owners one.
            DA = New OleDbDataAdapter(sql, DB)
            dt.Reset()
            DA.Fill(dt)
            ' The commands are only used when changed rows are written back through this adapter's
            ' Update, so they can be attached after Fill.
            DA.InsertCommand = GetInsertCommand()
            DA.UpdateCommand = GetUpdateCommand()
            DA.DeleteCommand = GetDeleteCommand()
            dt.TableName = "Appointments"
            DsSchedule.Tables.Add(dt)
        Catch ex As Exception
            MsgBox(ex.Message, , Security.Title)
        End Try


        ' Handlers are attached to whichever adapter DA holds at this point. Each call makes a new
        ' adapter, so repeated calls do not stack handlers on one object.
        AddHandler DA.RowUpdated, AddressOf OnRowUpdated
        AddHandler DA.FillError, AddressOf OnFillError
        AddHandler DA.RowUpdating, AddressOf OnRowUpdating


    End Sub


    Private Shared Sub OnRowUpdating(ByVal sender As Object, args As OleDbRowUpdatingEventArgs)


    End Sub


    Private Shared Sub OnFillError(sender As Object, args As System.Data.FillErrorEventArgs)

    End Sub


    ''' <summary>
    ''' Runs after each row the adapter writes. Only inserts need work, because only they create a
    ''' key the in-memory row does not yet have.
    ''' </summary>
    Private Shared Sub OnRowUpdated(sender As Object, args As System.Data.OleDb.OleDbRowUpdatedEventArgs)

        If args.StatementType = StatementType.Insert Then
            Try
                Dim key As Integer = 0
                ' @@IDENTITY returns the last identity created on this connection. It must run on
                ' DB, the same connection the insert used, right after that insert.
                Dim cmd As New OleDbCommand("SELECT @@IDENTITY", DB)
                key = CInt(cmd.ExecuteScalar())
                ' Writing the key into the row lets the adapter accept it as the Original value,
                ' so later updates and deletes of this row match on the real key. If the query
                ' fails, the row keeps its old Key and only a message is shown.
                args.Row("Key") = key
            Catch ex As Exception
                MsgBox("error on row update")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Maps each appointment property of DInfo to a column of the Appointments table; the column
    ''' names must match the SELECT in GetScheduleData.
    ''' </summary>
    Private Sub SetAppointmentBindings()
        Try
            ' Map the appointment properties to the columns of the Appointments table.
            DInfo.DataBindingsForAppointments.SubjectMember = "Subject"
            DInfo.DataBindingsForAppointments.DescriptionMember = "Description"
            DInfo.DataBindingsForAppointments.StartDateTimeMember = "StartDateTime"
            DInfo.DataBindingsForAppointments.EndDateTimeMember = "EndDateTime"
            DInfo.DataBindingsForAppointments.AllDayEventMember = "AllDayEvent"
            DInfo.DataBindingsForAppointments.ReminderEnabledMember = "ReminderEnabled"
            DInfo.DataBindingsForAppointments.ReminderIntervalMember = "ReminderInterval"
            DInfo.DataBindingsForAppointments.ReminderUnitsMember = "ReminderUnits"
            DInfo.DataBindingsForAppointments.OwnerKeyMember = "OwnerKey"
            DInfo.DataBindingsForAppointments.RecurrenceIdMember = "RecurrenceId"
            DInfo.DataBindingsForAppointments.RecurrenceMember = "Recurrence"
            DInfo.DataBindingsForAppointments.OriginalStartDateTimeMember = "OriginalStartDateTime"
            DInfo.DataBindingsForAppointments.AllPropertiesMember = "AllProperties"
            DInfo.DataBindingsForAppointments.DataKeyMember = "DataKey"
            ' Set the Appointments collection to the table in the DataSet
            DInfo.DataBindingsForAppointments.SetDataBinding(DsSchedule, "Appointments")
            ' Use this form's binding context.
            DInfo.DataBindingsForAppointments.BindingContextControl = Me
            ' Sharing the form's BindingContext means the schedule component and the form's
            ' controls use the same currency managers over DsSchedule.
            DInfo.DataBindingsForAppointments.BindingContext = BindingContext
        Catch ex As Exception
            MsgBox(ex.Message, , Security.Title)
        End Try
    End Sub

    ' Locate and bind the OWNER data source.
    '
    Private Sub SetOwnerBindings()
        ' Set the Owners collection to the table in the DataSet and use this form's binding context.
        DInfo.DataBindingsForOwners.SetDataBinding(DsSchedule, "Owners")
        ' The owner Key comes from Practitioner_Code, so an appointment's OwnerKey column should
        ' hold a practitioner code for it to belong to that owner.
        DInfo.DataBindingsForOwners.BindingContextControl = Me
        DInfo.DataBindingsForOwners.KeyMember = "Practitioner_Code"
        DInfo.DataBindingsForOwners.NameMember = "Practitioner_Name"
        DInfo.DataBindingsForOwners.EmailAddressMember = "Email"
        DInfo.DataBindingsForOwners.VisibleMember = "Visible"
        DInfo.DataBindingsForOwners.AllPropertiesMember = "AllProperties"
    End Sub

    ''' <summary>
    ''' Handles appointment rows that the schedule component could not turn into valid appointments.
    ''' </summary>
    Private Sub DInfo_AppointmentDataError _
        (ByVal sender As Object, _
         ByVal e As Infragistics.Win.UltraWinSchedule.AppointmentDataErrorEventArgs) _
         Handles DInfo.AppointmentDataError

        ' The built-in error box is suppressed so that only the Yes/No prompt below appears.
        e.ShowMessageBox = False

        ' If the user answers No, nothing is changed.
        Dim result As DialogResult = MessageBox.Show(Me, "Failed to add appointment. Would you like to set default values?", "Error", MessageBoxButtons.YesNo)

        If (result = DialogResult.Yes) Then
            ' Get the appointment's data row.
            '
            Dim row As DataRow = CType(CType(e.Appointment.BindingListObject, DataRowView).Row, DataRow)

            ' Set the default values for subject, start date and end date.
            '
            If row.Item("Subject") Is DBNull.Value Then
                ' Defaults are applied only to fields that are missing; existing values are kept.
                e.Appointment.Subject = "Error appointment"
            End If
            If row.Item("StartDateTime") Is DBNull.Value Then
                e.Appointment.StartDateTime = DateTime.Now
            End If
            ' The stored end time is compared with the appointment's start time, which may just
            ' have been set to now. Example: start 09:00 and end 09:00 gives Compare = 0, so the
            ' end becomes 10:00.
            If row.Item("EndDateTime") Is DBNull.Value OrElse _
               DateTime.Compare(CType(row.Item("EndDateTime"), DateTime), e.Appointment.StartDateTime) <= 0 Then
                e.Appointment.EndDateTime = e.Appointment.StartDateTime.AddHours(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills LBOwners with "All" followed by the names of owners visible on the active day, and
    ''' colours every owner from its CalendarColor. Because hidden owners are skipped, list
    ''' positions do not line up with owner indexes.
    ''' </summary>
    Private Sub AddOwnerInformation()
        ' List the visible owners and give each owner its calendar colors.
        '
        LBOwners.Items.Clear()
        LBOwners.Items.Add("All")

        Dim index As Integer
        ' The loop starts at index 1, so the owner at index 0 gets neither a list entry nor
        ' colours.
        For index = 1 To DInfo.Owners.Count - 1
            ' Retrieve owner at current index.
            '
            Dim calendarOwner As Infragistics.Win.UltraWinSchedule.Owner = DInfo.Owners(index)

            ' Declare a colors for manipulating UI.
            '
            Dim clrDayBack As Color = Color.Empty
            Dim clrNonBusyHoursBack As Color = Color.Empty
            Dim clrDimBorders As Color = Color.Empty

            ' An owner whose key is not numeric gets no list entry and keeps its current
            ' visibility, but is still coloured below.
            If Not IsNumeric(DInfo.Owners(index).Key) Then
            ElseIf Staffs.IsVisible(CInt(DInfo.Owners(index).Key), DInfo.ActiveDay.Date) Then
                LBOwners.Items.Add(DInfo.Owners(index).Name)
            Else
                ' Hiding the owner in DInfo keeps its column out of the views as well as out of
                ' the list.
                DInfo.Owners(index).Visible = False
            End If


            ' CalendarColor holds a packed ARGB integer. One base colour gives three shades: a
            ' very light one for day backgrounds, the base for non-working hours and alternate
            ' month days, and a darker one for borders.
            clrDayBack = ControlPaint.LightLight(Color.FromArgb(CInt(DInfo.Owners(index).BindingListObject.Item("CalendarColor"))))
            clrNonBusyHoursBack = Color.FromArgb(CInt(DInfo.Owners(index).BindingListObject.Item("CalendarColor")))
            clrDimBorders = ControlPaint.Dark(Color.FromArgb(CInt(DInfo.Owners(index).BindingListObject.Item("CalendarColor"))))

            ' Set the colors onto the Owner.
            '
            calendarOwner.DayAppearance.BackColor = clrDayBack
            calendarOwner.WorkingHourTimeSlotAppearance.BackColor = clrDayBack
            calendarOwner.WorkingHourTimeSlotAppearance.BorderColor = clrDimBorders
            calendarOwner.AlternateMonthDayAppearance.BackColor = clrNonBusyHoursBack
            calendarOwner.NonWorkingHourTimeSlotAppearance.BackColor = clrNonBusyHoursBack
            calendarOwner.NonWorkingHourTimeSlotAppearance.BorderColor = clrDimBorders

        Next

        ' Index 0 is always "All", added above, so the list starts with every owner selected.
        LBOwners.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' The radio buttons are exclusive, so each handler hides its view when unchecked and the newly
    ''' checked one shows its own view.
    ''' </summary>
    Private Sub RBDaily_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles RBDaily.CheckedChanged

        If RBDaily.Checked Then
            DDay.Dock = DockStyle.Fill
            DDay.Visible = True
        Else
            DDay.Visible = False
        End If
    End Sub

    Private Sub RBWeekly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles RBWeekly.CheckedChanged

        If RBWeekly.Checked Then
            DWeek.Dock = DockStyle.Fill
            DWeek.Visible = True
            ' Stepping back one week and forward again leaves the calendar on the same week while
            ' still performing a navigation. DoEvents then handles pending messages so the week
            ' view updates before the handler returns.
            DCalendar.PerformAction(MonthViewMulti.MonthViewMultiAction.PreviousWeek)
            DCalendar.PerformAction(MonthViewMulti.MonthViewMultiAction.NextWeek)
            Application.DoEvents()
        Else
            DWeek.Visible = False
        End If
    End Sub

    Private Sub RBMonthly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles RBMonthly.CheckedChanged

        If RBMonthly.Checked Then
            DMonth.Dock = DockStyle.Fill
            DMonth.Visible = True
        Else
            DMonth.Visible = False
        End If
    End Sub

    ' Private procedure to choose the recurrence edit type.
    '
    Private Function GetRecurrenceEditType() As Int16
        ' Returns 2 for a single occurrence, 1 for all occurrences, and -1 for Cancel or any other
        ' way the dialog is closed.
        Using fmgbox As New FmMsgBox
            fmgbox.Button1 = "Single Occurance"
            fmgbox.Button2 = "All Occurances"
            fmgbox.Button3 = "Cancel"
            fmgbox.Title = "Edit Occurances?"
            fmgbox.Question = "Do you want to edit just this occurance or all future occurances of this event?"
            fmgbox.ShowDialog(Me)
            ' The choice is found by comparing the result with the button captions, so the caption
            ' texts set above must stay the same for each branch to match.
            If fmgbox.Result = fmgbox.Button1 Then
                Return 2
            ElseIf fmgbox.Result = fmgbox.Button2 Then
                Return 1
            Else
                Return -1
            End If
        End Using
    End Function

End Class
