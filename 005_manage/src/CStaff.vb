Option Strict Off
Option Explicit On

Imports C1.Win.C1TrueDBGrid
Imports Infragistics.Win
''' <summary>
''' Holds one staff member's record. The constructor fills it from a recordset row. Populate copies
''' the fields into the controls of an edit panel, RePopulate copies them back, and Save checks the
''' values and writes them to the Practitioner table.
''' </summary>
Public Class CStaff

    Public Name As String
    ''' <summary>
    ''' The key of the staff row: Save's UPDATE matches on Practitioner_Code equal to this value,
    ''' and the work-hours query filters PractitionerHours by it.
    ''' </summary>
    Public Id As Short
    Public DOB As Date
    Public GenderCode As String
    Public Address1 As String
    Public Address2 As String
    Public City As String
    Public State As String
    Public Zip As String
    Public SSN As String
    ''' <summary>
    ''' Stored in PractitionerType: the constructor treats "A" as True and anything else as False,
    ''' and Save writes "A" or "U" back.
    ''' </summary>
    Public AdministratorFlag As Boolean
    Public EmergencyContact As String
    Public EmergencyPhone As String
    Public Notes As String
    ''' <summary>
    ''' Round-trips as a signed ARGB integer. For example, opaque red is read and written as -65536.
    ''' </summary>
    Public CalendarColor As Color
    Public Password As String
    Public Login As String
    Public Question As String
    Public Email As String
    Public Phone As String
    Public StartDate As Date
    Public FrontOfficeFlag As Boolean

    ''' <summary>
    ''' Returns only the name, so a list or combo that shows CStaff objects displays the staff
    ''' member's name.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Name
    End Function

    ''' <summary>
    ''' Expects the recordset to be positioned on a row that has all the columns named below; the
    ''' object is filled from that current row only.
    ''' </summary>
    Public Sub New(ByRef Ds As CADORecordset)
        Name = Ds.Fields("Practitioner_Name").Value
        Id = Ds.Fields("Practitioner_Code").Value
        ' Nullable columns get fallbacks instead of DBNull. DOB falls back to the string
        ' "1/1/1900", which Option Strict Off converts to a Date, and GenderCode falls back to
        ' "M".
        DOB = IIf(IsDBNull(Ds.Fields("DOB").Value), "1/1/1900", Ds.Fields("DOB").Value)
        GenderCode = IIf(IsDBNull(Ds.Fields("GenderCode").Value), "M", Ds.Fields("GenderCode").Value)
        Address1 = IIf(IsDBNull(Ds.Fields("Address1").Value), "", Ds.Fields("Address1").Value)
        Address2 = IIf(IsDBNull(Ds.Fields("Address2").Value), "", Ds.Fields("Address2").Value)
        City = IIf(IsDBNull(Ds.Fields("City").Value), "", Ds.Fields("City").Value)
        State = IIf(IsDBNull(Ds.Fields("State").Value), "", Ds.Fields("State").Value)
        Zip = IIf(IsDBNull(Ds.Fields("Zip").Value), "", Ds.Fields("Zip").Value)
        SSN = IIf(IsDBNull(Ds.Fields("SSN").Value), "", Ds.Fields("SSN").Value)
        EmergencyContact = IIf(IsDBNull(Ds.Fields("EmergencyContact").Value), "", Ds.Fields("EmergencyContact").Value)
        EmergencyPhone = IIf(IsDBNull(Ds.Fields("EmergencyPhone").Value), "", Ds.Fields("EmergencyPhone").Value)
        Notes = IIf(IsDBNull(Ds.Fields("Notes").Value), "", Ds.Fields("Notes").Value)
        Password = IIf(IsDBNull(Ds.Fields("PractitionerPassword").Value), "", Ds.Fields("PractitionerPassword").Value)
        Login = IIf(IsDBNull(Ds.Fields("PractitionerLogin").Value), "", Ds.Fields("PractitionerLogin").Value)
        Question = IIf(IsDBNull(Ds.Fields("Question").Value), "", Ds.Fields("Question").Value)
        Email = IIf(IsDBNull(Ds.Fields("Email").Value), "", Ds.Fields("Email").Value)
        ' Only the exact code "A" sets the flag, so "U" or any other value gives a
        ' non-administrator.
        AdministratorFlag = IIf(Ds.Fields("PractitionerType").Value = "A", True, False)
        Phone = IIf(IsDBNull(Ds.Fields("Phone").Value), "", Ds.Fields("Phone").Value)
        ' A NULL color becomes FromArgb(0), which is fully transparent black.
        CalendarColor = If(IsDBNull(Ds.Fields("CalendarColor").value), Color.FromArgb(0), Color.FromArgb(Ds.Fields("CalendarColor").Value))
        ' StartDate, FrontOfficeFlag, name, code and type are read without a DBNull check, so
        ' those columns must hold values for the row to load.
        StartDate = Ds.Fields("StartDate").value
        FrontOfficeFlag = Ds.Fields("FrontOfficeFlag").value
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value stays inside the quoted SQL literal it is
    ''' concatenated into. For example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Shared Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    ''' <summary>
    ''' Returns True only after the UPDATE runs. Each failed check shows a message and returns False
    ''' without writing. The fields have already been overwritten from the panel by then, so they
    ''' hold the edited values either way.
    ''' </summary>
    Public Function Save(ByRef pnl As Panel) As Boolean
        Dim Color As New CColors
        Dim Sql As String

        'Load the object with the panel's data.
        Me.RePopulate(pnl)

        'Login is mandatory.
        Login = DeQuote(Login, False)
        ' Login and Name are passed through DeQuote before the length test. An empty result after
        ' that call stops the save.
        If Len(Login) < 1 Then
            MsgBox("User ID must be specified.", , Security.Title)
            Save = False
            Exit Function
        End If

        'Name is mandatory.
        Name = DeQuote(Name, False)
        If Len(Name) < 1 Then
            MsgBox("Full Name must be specified.", , Security.Title)
            Save = False
            Exit Function
        End If

        'Check the staff color.
        If Color.IsColorInUse(CalendarColor, Id, "P") Then
            ' The user picks Yes to keep the duplicate color and carry on with the remaining
            ' checks. No cancels the save.
            If MsgBox("Calendar color is already in use. To keep color select Yes, to choose a new color select No.", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then
                Save = False
                Exit Function
            End If
        End If

        'Check Email.
        If Email.Trim.Length > 0 And Not ValidEmail(Email) Then
            ' A blank email is allowed; only a non-blank one must pass ValidEmail.
            MsgBox("Invalid Email.", , Security.Title)
            Save = False
            Exit Function
        End If

        'Check Start Date.
        If Not Staffs.CheckStartDate(StartDate, False, False) Then
            ' The start-date check runs last, so a date conflict is reported only once login,
            ' name, color and email have passed.
            MsgBox("The start date overlaps with other staff. Either add more staff licenses or make sure the start date does not overlap with another staff member.", , Security.Title)
            Save = False
            Exit Function
        End If

        'All validations clear - save.
        Sql = "Update Practitioner Set " & _
            "Practitioner_Name = '" & SqlText(Name) & "', " & _
            "PractitionerLogin = '" & SqlText(Login) & "', " & _
            "PractitionerPassword = '" & SqlText(Password) & "', " & _
            "PractitionerType = '" & IIf(AdministratorFlag, "A", "U") & "', " & _
        "Question = '" & SqlText(Question) & "', " & _
            "Email = '" & SqlText(Email) & "', " & _
            "Visible = 1, " & _
            "Address1 = '" & SqlText(Address1) & "', " & _
            "Address2 = '" & SqlText(Address2) & "', " & _
            "City = '" & SqlText(City) & "', " & _
            "State = '" & SqlText(State) & "', " & _
            "Zip = '" & SqlText(Zip) & "', " & _
            "EmergencyContact = '" & SqlText(EmergencyContact) & _
            "', EmergencyPhone = '" & SqlText(EmergencyPhone) & _
            "', DOB = " & Format(DOB, "\#MM\/dd\/yyyy\#") & _
            ", GenderCode = '" & SqlText(GenderCode) & _
            "', SSN = '" & SqlText(SSN) & _
            "', Notes = '" & SqlText(Notes) & _
            "', Phone = '" & SqlText(Phone) & _
            "', CalendarColor = " & CalendarColor.ToArgb & _
            ", StartDate = " & Format(StartDate.Date, "\#MM\/dd\/yyyy\#") & _
            " where Practitioner_Code = " & CStr(Id)
        ' The statement sets every editable column and also forces Visible = 1. Dates are
        ' formatted as #MM/dd/yyyy# literals, with the separators escaped so the culture's date
        ' separator is not used; 7 March 1985 becomes #03/07/1985#. StartDate.Date drops any time
        ' part.
        DC.Execute(Sql)

        ' Reloads the shared hours recordset, if one exists, so other views read current data
        ' after the save.
        If DsHours IsNot Nothing Then DsHours.Requery()

        Save = True

    End Function

    ''' <summary>
    ''' Only direct children of the panel are matched by name, plus one level inside the GStaffLevel
    ''' and GWorkHours group boxes. Controls with other names are left unchanged.
    ''' </summary>
    Public Sub Populate(ByRef pnl As Panel)
        Dim Local As Control, IONum As Control
        Dim IONames As String
        Dim cb As ComboBox
        Dim ucp As UltraWinEditors.UltraColorPicker
        Dim cdc As UltraWinSchedule.UltraCalendarCombo
        Dim dtp As DateTimePicker
        Dim gr As C1TrueDBGrid
        Dim rb As RadioButton

        For Each Local In pnl.Controls

            IONames = Local.Name()
            Select Case IONames

                Case "EnStaffName"
                    Local.Text = Name
                Case "EnUserName"
                    Local.Text = Login
                Case "EnStaffAddress1"
                    Local.Text = Address1
                Case "EnStaffAddress2"
                    Local.Text = Address2
                Case "EnStaffCity"
                    Local.Text = City
                Case "EnStaffState"
                    Local.Text = State
                Case "EnStaffZip"
                    Local.Text = Zip
                Case "EnStaffPhone"
                    Local.Text = Phone
                Case "EnStaffEmail"
                    Local.Text = Email
                Case "EnStaffEmergencyContact"
                    Local.Text = EmergencyContact
                Case "EnStaffEmergencyPhone"
                    Local.Text = EmergencyPhone
                Case "EnStaffNotes"
                    Local.Text = Notes
                Case "EnStaffSSN"
                    Local.Text = SSN

                Case "CmStaffDOB"
                    cdc = CType(Local, UltraWinSchedule.UltraCalendarCombo)
                    cdc.Value = DOB

                Case "CmStaffGender"
                    cb = CType(Local, ComboBox)
                    ' Index 1 is used for code "M" and index 0 for anything else. RePopulate reads
                    ' index 0 back as "F", so the combo's item order must match.
                    If GenderCode = "M" Then cb.SelectedIndex = 1 Else cb.SelectedIndex = 0

                Case "CmStaffColor"
                    ucp = CType(Local, UltraWinEditors.UltraColorPicker)
                    ucp.Color = CalendarColor

                Case "GStaffLevel"
                    For Each IONum In Local.Controls
                        ' Checks the radio button that matches the flag. Radio buttons in the same
                        ' group clear each other, so the other button is unchecked.
                        If IONum.Name = "RBStaffAdministrator" And AdministratorFlag Then
                            rb = CType(IONum, RadioButton)
                            rb.Checked = True
                        End If
                        If IONum.Name = "RBStaffUser" And Not AdministratorFlag Then
                            rb = CType(IONum, RadioButton)
                            rb.Checked = True
                        End If
                    Next

                Case "GWorkHours"
                    For Each IONum In Local.Controls
                        If IONum.Name = "GRWorkHours" Then
                            gr = CType(IONum, C1TrueDBGrid)
                            ' The grid is loaded from the database by Id, not from fields of this
                            ' object.
                            Me.PopulateWorkHours(gr)
                        End If
                    Next

                Case "EnStaffStart"
                    dtp = CType(Local, DateTimePicker)
                    dtp.Value = StartDate

            End Select
        Next
    End Sub

    ''' <summary>
    ''' This is the reverse of Populate for the same control names. Save calls it first, so whatever
    ''' the panel shows is what gets validated and written.
    ''' </summary>
    Public Sub RePopulate(ByRef pnl As Panel)
        Dim Local As Control, IONum As Control
        Dim IONames As String
        Dim cb As ComboBox
        Dim ucp As UltraWinEditors.UltraColorPicker
        Dim cdc As UltraWinSchedule.UltraCalendarCombo
        Dim dtp As DateTimePicker
        Dim rb As RadioButton
        Dim gr As C1TrueDBGrid

        For Each Local In pnl.Controls

            IONames = Local.Name()
            Select Case IONames

                Case "EnStaffName"
                    Name = Local.Text
                Case "EnUserName"
                    Login = Local.Text
                Case "EnStaffAddress1"
                    Address1 = Local.Text
                Case "EnStaffAddress2"
                    Address2 = Local.Text
                Case "EnStaffCity"
                    City = Local.Text
                Case "EnStaffState"
                    State = Local.Text
                Case "EnStaffZip"
                    Zip = Local.Text
                Case "EnStaffPhone"
                    Phone = Local.Text
                Case "EnStaffEmail"
                    Email = Local.Text
                Case "EnStaffEmergencyContact"
                    EmergencyContact = Local.Text
                Case "EnStaffEmergencyPhone"
                    EmergencyPhone = Local.Text
                Case "EnStaffNotes"
                    Notes = Local.Text
                Case "EnStaffSSN"
                    SSN = Local.Text

                Case "CmStaffDOB"
                    cdc = CType(Local, UltraWinSchedule.UltraCalendarCombo)
                    ' A value that is not a date becomes Nothing, which gives Date's default
                    ' value.
                    DOB = IIf(IsDate(cdc.Value), cdc.Value, Nothing)

                Case "CmStaffGender"
                    cb = CType(Local, ComboBox)
                    ' Reads index 0 as "F" and any other index, including -1 for no selection, as
                    ' "M".
                    GenderCode = IIf(cb.SelectedIndex = 0, "F", "M")

                Case "CmStaffColor"
                    ucp = CType(Local, UltraWinEditors.UltraColorPicker)
                    CalendarColor = ucp.Color

                Case "GStaffLevel"
                    For Each IONum In Local.Controls
                        If IONum.Name = "RBStaffAdministrator" Then
                            rb = CType(IONum, RadioButton)
                            ' The flag changes only when one of the buttons is checked. If neither
                            ' is checked, the value loaded earlier is kept.
                            If rb.Checked Then AdministratorFlag = True
                        End If
                        If IONum.Name = "RBStaffUser" Then
                            rb = CType(IONum, RadioButton)
                            If rb.Checked Then AdministratorFlag = False
                        End If
                    Next

                Case "GWorkHours"
                    For Each IONum In Local.Controls
                        If IONum.Name = "GRWorkHours" Then
                            gr = CType(IONum, C1TrueDBGrid)
                            ' Reloads the hours grid from the database, the same as Populate does.
                            ' Nothing is read back from the grid into this object.
                            Me.PopulateWorkHours(gr)
                        End If
                    Next

                Case "EnStaffStart"
                    dtp = CType(Local, DateTimePicker)
                    ' The DateTimePicker value is taken with its time of day; Save keeps only the
                    ' date part.
                    Me.StartDate = dtp.Value

            End Select

        Next
    End Sub

    ''' <summary>
    ''' Fills the shared table FMain.GRWorkHoursGridData with one row for each distinct start/end
    ''' pair. The row lists every weekday that has that pair, for example 9:00 AM–5:00 PM on
    ''' "M,Tu,W". The table is then bound to the given grid.
    ''' </summary>
    Public Sub PopulateWorkHours(ByVal GR As C1.Win.C1TrueDBGrid.C1TrueDBGrid)
        Dim DS As New CADORecordset, FromDate As Date, ToDate As Date
        Dim DR As DataRow, Sql As String, WeekDay As String

        WeekDay = ""

        ' The columns are created on the first call only. Later calls keep them and clear the
        ' rows, so the grid's column layout stays stable.
        If FMain.GRWorkHoursGridData.Columns.Count = 0 Then
            FMain.GRWorkHoursGridData.Columns.Add("HourId")
            FMain.GRWorkHoursGridData.Columns.Add("Start Time")
            FMain.GRWorkHoursGridData.Columns.Add("End Time")
            FMain.GRWorkHoursGridData.Columns.Add("Day of Week")
            FMain.GRWorkHoursGridData.Columns.Add("StartTime")
            FMain.GRWorkHoursGridData.Columns.Add("EndTime")
        Else
            FMain.GRWorkHoursGridData.Rows.Clear()
        End If

        ' Sorting by StartHour, then EndHour, then WorkDay puts rows with the same hours next to
        ' each other, with days in order. The grouping loop below depends on that order.
        Sql = "Select HourId, WorkDay, StartHour, EndHour from PractitionerHours where PractitionerCode = " & CStr(Id) & " order by StartHour, EndHour, WorkDay "
        DS.Open(Sql, DB)
        Do While Not DS.EOF
            DR = FMain.GRWorkHoursGridData.NewRow()
            DR("HourId") = DS.Fields("HourId").value
            ' The formatted times are for display. The raw StartHour and EndHour values are also
            ' kept in the StartTime and EndTime columns, which are hidden in the grid.
            DR("Start Time") = Format(DS.Fields("StartHour").value, "hh:mm tt")
            DR("End Time") = Format(DS.Fields("EndHour").value, "hh:mm tt")
            DR("StartTime") = DS.Fields("StartHour").value
            DR("EndTime") = DS.Fields("EndHour").value
            FromDate = DS.Fields("StartHour").value
            ToDate = DS.Fields("EndHour").value
            WeekDay = ""
            ' Appends the current row's day code, 0 for Su through 6 for Sa, and then looks ahead.
            ' It keeps going while the next row has the same start and end. For example, rows
            ' (9–5, 1), (9–5, 2), (9–5, 3), (9–1, 6) give "M,Tu,W," and then stop.
            Do
                Select Case DS.Fields("WorkDay").value
                    Case 0
                        WeekDay = WeekDay & "Su,"
                    Case 1
                        WeekDay = WeekDay & "M,"
                    Case 2
                        WeekDay = WeekDay & "Tu,"
                    Case 3
                        WeekDay = WeekDay & "W,"
                    Case 4
                        WeekDay = WeekDay & "Th,"
                    Case 5
                        WeekDay = WeekDay & "F,"
                    Case 6
                        WeekDay = WeekDay & "Sa,"
                End Select
                DS.MoveNext()
                ' When the look-ahead reaches a row with different hours, or passes the end, it
                ' steps back one row. The outer MoveNext then lands on the first row of the next
                ' group, or at EOF after the last row.
                If DS.EOF OrElse (DS.Fields("StartHour").value <> FromDate Or DS.Fields("EndHour").value <> ToDate) Then
                    DS.MovePrevious()
                    Exit Do
                End If
            Loop
            ' Drops the trailing comma, so "M,Tu,W," becomes "M,Tu,W".
            DR("Day of Week") = WeekDay.Substring(0, WeekDay.Length - 1)
            FMain.GRWorkHoursGridData.Rows.Add(DR)
            DS.MoveNext()
        Loop
        DS.Close()

        ' Binding and column setup happen once, on the grid's first fill. Display columns 0, 4 and
        ' 5 hold HourId and the raw times and are hidden. Later fills only rebind so the grid
        ' picks up the cleared and refilled rows.
        If GR.DataSource Is Nothing Then
            GR.SetDataBinding(FMain.GRWorkHoursGridData, "", False)
            GR.ColumnHeaders = True
            GR.Splits(0).DisplayColumns(0).Visible = False
            GR.Splits(0).DisplayColumns(1).Width = 60
            GR.Splits(0).DisplayColumns(2).Width = 60
            GR.Splits(0).DisplayColumns(3).Width = 125
            GR.Splits(0).DisplayColumns(4).Visible = False
            GR.Splits(0).DisplayColumns(5).Visible = False
        Else
            GR.Rebind(True)
        End If

    End Sub

End Class
