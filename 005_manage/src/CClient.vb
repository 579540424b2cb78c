' Holds one client's record and moves it between the database, the main form and the appointment
' schedule. GetClient fills the public fields from the Client and Practitioner tables, and
' PopulateClientScreen copies them onto the form. Save reads them back through GetFromForm and
' writes one Update. The three DataTables are filled by the PopulateClient* methods and stay bound
' to the form's grids across calls. Several members (GetAppStatusId, GetClientPhone, GetEmail,
' GetUnpurchased, GetHeight) read ClientId, so it must be set by SetClient, GetClient or the
' loading constructor before they are called.
Imports System.IO
Public Class CClient

    ''' <summary>
    ''' -1 means no client is loaded; Clear resets to it, and GetClient leaves it there when no row
    ''' is found.
    ''' </summary>
    Public ClientId As Long = -1
    Public ClientPTId As String = ""
    Public Name As String
    Public Address1 As String = ""
    Public Address2 As String = ""
    Public City As String = ""
    Public State As String = ""
    Public Zip As String = ""
    Public Occupation As String
    Public Contact As String
    Public ContactPhone As String
    Public Referred As String
    Public DOB As Date
    Public Gender As String = ""
    Public Height As String = ""
    Public NoMail As Boolean
    ''' <summary>
    ''' Before and After use the Date default (1/1/0001) for "no picture date"; PopulateClientScreen
    ''' and Save both test for that value.
    ''' </summary>
    Public Before As Date
    Public After As Date
    Public TrainerId As Long
    Public TrainerName As String
    Public HeightUnitsCode As Integer
    Public Status As String
    Public Since As Date
    Public Notes As String
    Public Country As String
    Public AppStatusId As Int16
    ''' <summary>
    ''' These three tables persist for the object's lifetime so the grids can stay bound to them;
    ''' only their rows are replaced on reload.
    ''' </summary>
    Public GRClientEmailGridData As New DataTable
    Public GRClientDoctorGridData As New DataTable
    Public GRClientPhoneGridData As New DataTable
    Public HasFee As Boolean = False
    Public Selected As Boolean = False
    Public AppStartDate As Date
    ''' <summary>
    ''' The string literal is converted to a Date when the object is created.
    ''' </summary>
    Public AppEndDate As Date = "1/1/2099"

    Public Function IsActive() As Boolean
        If Status = "A" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' All four of Address1, City, State and Zip must be non-empty; Address2 and Country are not
    ''' checked.
    ''' </summary>
    Public Function HasAddress() As Boolean
        If Address1.Length = 0 Or City.Length = 0 Or State.Length = 0 Or Zip.Length = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Runs a database query on every call through GetEmail.
    ''' </summary>
    Public Function HasEmail() As Boolean
        If GetEmail() = "" Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Looks up the appointment status for this client on the calendar day of SD and the given
    ''' DataKey, stores it in AppStatusId and returns it, or 0 when no row matches.
    ''' </summary>
    Public Function GetAppStatusId( _
    ByVal SD As Date, _
    ByVal DataKey As String _
    ) As Int16

        Dim rs As New CADORecordset
        Dim SQL As String

        SQL = "Select StatusId from AppointmentStatus where "
        ' The day comparison depends on the ini switch: the SQL Server form strips the time with
        ' DATEADD/DATEDIFF, the other form uses DateValue. Both compare to a #MM/dd/yyyy# literal,
        ' so SD at 14:30 on 3 March 2024 becomes #03/03/2024# and its time is ignored.
        If Pic.GetIni("ElteTo", "SQLServer", Application.StartupPath & "\ElteTo.ini") = "True" Then
            SQL = SQL & "DATEADD(dd, 0, DATEDIFF(dd,0,StartDateTime)) =  "
        Else
            SQL = SQL & "DateValue(StartDateTime) =  "
        End If
        SQL = SQL & Format(SD.Date, "\#MM\/dd\/yyyy\#")
        ' Single quotes in DataKey are doubled so the value stays inside its string literal.
        SQL = SQL & " and DataKey = '" & Replace(DataKey, "'", "''") & "' and ClientId = "
        SQL = SQL & ClientId.ToString
        rs.Open(SQL, DB)
        If rs.EOF Then
            AppStatusId = 0
        Else
            AppStatusId = CShort(rs.Fields(0).Value)
        End If
        rs.Close()
        Return AppStatusId

    End Function

    Public Overrides Function ToString() As String
        Return Name
    End Function

    Public Sub SetClient(ByVal CId As Long, ByVal N As String)
        ClientId = CId
        Name = N
    End Sub

    ''' <summary>
    ''' Resets the record to its empty defaults and empties the three grid tables. AppStatusId,
    ''' Selected, AppStartDate and AppEndDate are left as they are.
    ''' </summary>
    Public Sub Clear()

        GRClientDoctorGridData.Clear()
        GRClientEmailGridData.Clear()
        GRClientPhoneGridData.Clear()

        ClientId = -1
        ClientPTId = ""
        Name = ""
        Address1 = ""
        Address2 = ""
        City = ""
        State = ""
        Zip = ""
        Occupation = ""
        Contact = ""
        ContactPhone = ""
        Referred = ""
        Country = ""
        ' DOB and Since reset to 1/1/1900, while Before and After reset to Nothing, which is the
        ' Date default 1/1/0001.
        DOB = CDate("1/1/1900")
        Gender = ""
        Height = ""
        NoMail = False
        Before = Nothing
        After = Nothing
        TrainerId = -1
        TrainerName = ""
        HeightUnitsCode = -1
        Status = ""
        Since = CDate("1/1/1900")
        Notes = ""
        HasFee = False

    End Sub

    Public Sub GetClient()
        GetClient(Me.ClientId)
    End Sub

    ''' <summary>
    ''' Clear runs first, so when no client row is found the object is left empty with ClientId -1
    ''' rather than holding the previous client's values.
    ''' </summary>
    Public Sub GetClient(ByVal CId As Long)

        Dim rs As New CADORecordset
        Dim SQL As String

        Clear()

        ' The first query joins on the client's own practitioner code.
        SQL = "Select ClientPTId, Name, Client.Address1, Client.Address2, Client.City, "
        SQL = SQL & "Client.State, Client.Zip, Occupation, BeforePicDate, AfterPicDate, "
        SQL = SQL & "Client.EmergencyContact, Client.ContactPhone, ReferredBy, Client.DOB, "
        SQL = SQL & "Client.Gender, Client.Height, "
        SQL = SQL & "HeightUnitsCode, Client.Status, Client.CreateDate, Client.Notes, DoNotContact, "
        SQL = SQL & "Practitioner_Name, Practitioner.Practitioner_Code, ClientFee, Client.StartDate, Country "
        SQL = SQL & "from Client, Practitioner where Practitioner.Practitioner_Code = "
        SQL = SQL & "Client.Practitioner_Code and ClientID = " & CId
        rs.Open(SQL, DB)
        ' With no joined row, the query is repeated pairing the client with practitioner code 1,
        ' so a client whose practitioner row is absent still loads, with that practitioner's name
        ' and code.
        If rs.EOF Then
            SQL = "Select ClientPTId, Name, Client.Address1, Client.Address2, Client.City, "
            SQL = SQL & "Client.State, Client.Zip, Occupation, BeforePicDate, AfterPicDate, "
            SQL = SQL & "Client.EmergencyContact, Client.ContactPhone, ReferredBy, Client.DOB, "
            SQL = SQL & "Client.Gender, Client.Height, "
            SQL = SQL & "HeightUnitsCode, Client.Status, Client.CreateDate, Client.Notes, DoNotContact, "
            SQL = SQL & "Practitioner_Name, Practitioner.Practitioner_Code, ClientFee, Client.StartDate, Country "
            SQL = SQL & "from Client, Practitioner where Practitioner.Practitioner_Code = 1 "
            SQL = SQL & "and ClientID = " & CId
            rs.Open(SQL, DB)
            If rs.EOF Then
                Exit Sub
            End If
        End If

        Me.ClientId = CId
        ' Text fields map a database null to "". ClientPTId, Name, DOB, Gender, Height,
        ' DoNotContact, Practitioner columns, HeightUnitsCode, Status and CreateDate are converted
        ' without a null check and must hold values.
        Me.ClientPTId = CStr(rs.Fields("ClientPTId").value)
        Me.Name = CStr(rs.Fields("Name").value)
        Me.Address1 = CStr(IIf(IsDBNull(rs.Fields("Address1").value), "", rs.Fields("Address1").value))
        Me.Address2 = CStr(IIf(IsDBNull(rs.Fields("Address2").value), "", rs.Fields("Address2").value))
        Me.City = CStr(IIf(IsDBNull(rs.Fields("City").value), "", rs.Fields("City").value))
        Me.State = CStr(IIf(IsDBNull(rs.Fields("State").value), "", rs.Fields("State").value))
        Me.Zip = CStr(IIf(IsDBNull(rs.Fields("Zip").value), "", rs.Fields("Zip").value))
        Me.Occupation = CStr(IIf(IsDBNull(rs.Fields("Occupation").value), "", rs.Fields("Occupation").value))
        Me.Contact = CStr(IIf(IsDBNull(rs.Fields("EmergencyContact").value), "", rs.Fields("EmergencyContact").value))
        Me.ContactPhone = CStr(IIf(IsDBNull(rs.Fields("ContactPhone").value), "", rs.Fields("ContactPhone").value))
        Me.Referred = CStr(IIf(IsDBNull(rs.Fields("ReferredBy").value), "", rs.Fields("ReferredBy").value))
        Me.DOB = CDate(rs.Fields("DOB").value)
        Me.Gender = CStr(rs.Fields("Gender").value)
        Me.Height = CStr(rs.Fields("Height").value)
        Me.NoMail = IIf(CBool(rs.Fields("DoNotContact").value) = True, True, False)
        ' A null picture date gives Nothing, which becomes 1/1/0001 in the Date field.
        Me.Before = IIf(IsDBNull(rs.Fields("BeforePicDate").value), Nothing, rs.Fields("BeforePicDate").value)
        Me.After = IIf(IsDBNull(rs.Fields("AfterPicDate").value), Nothing, rs.Fields("AfterPicDate").value)
        Me.TrainerId = CLng(rs.Fields("Practitioner_Code").value)
        Me.TrainerName = CStr(rs.Fields("Practitioner_Name").value)
        Me.HeightUnitsCode = CInt(rs.Fields("HeightUnitsCode").value)
        Me.Status = CStr(rs.Fields("Status").value)
        Me.Since = CDate(rs.Fields("CreateDate").value)
        Me.Notes = IIf(IsDBNull(rs.Fields("Notes").value), "", rs.Fields("Notes").value)
        Me.Country = IIf(IsDBNull(rs.Fields("Country").value), "", rs.Fields("Country").value)
        rs.Close()

        ' HasFee is True when at least one Membership row for the client covers the current
        ' moment; the date literals include the time of day.
        SQL = "Select MembershipId from Membership where ClientId = " & ClientId.ToString & " and StartDate <= #"
        SQL = SQL & Format(Now(), "MM\/dd\/yyyy HH\:mm\:ss") & "# and EndDate >= #" & Format(Now(), "MM\/dd\/yyyy HH\:mm\:ss") & "# "
        rs.Open(SQL, DB)
        If rs.EOF Then
            HasFee = False
        Else
            HasFee = True
        End If
        rs.Close()

    End Sub

    ''' <summary>
    ''' Copies the loaded fields onto the form, selects the matching trainer and height-unit
    ''' entries, fills the three list grids, loads up to three photos and then enables the client
    ''' controls. GetClient must have run first.
    ''' </summary>
    Public Sub PopulateClientScreen(ByRef Fm As FmMain)

        Dim rs As New CADORecordset
        Dim SQL As String
        Dim pict As FileStream

        Fm.EnClientId.Text = Me.ClientPTId
        Fm.EnClientName.Text = Me.Name
        Fm.LClientName.Text = Me.Name
        Fm.EnClientAddress1.Text = Me.Address1
        Fm.EnClientAddress2.Text = Me.Address2
        Fm.EnClientCity.Text = Me.City
        Fm.EnClientState.Text = Me.State
        Fm.EnClientZip.Text = Me.Zip
        Fm.EnClientCountry.Text = Me.Country
        Fm.EnClientOccupation.Text = Me.Occupation
        Fm.EnClientContact.Text = Me.Contact
        Fm.EnClientPhone.Text = Me.ContactPhone
        Fm.EnClientReferred.Text = Me.Referred
        Fm.CmClientDOB.Value = Me.DOB
        ' Gender "M" selects index 0; any other value, including "", selects index 1.
        Fm.CmClientGender.SelectedIndex = IIf(Me.Gender = "M", 0, 1)
        Fm.EnClientHeight.Text = Me.Height
        Fm.CBClientNoMail.Checked = Me.NoMail
        Fm.CmClientBefore.Value = IIf(Me.Before = CDate("1/1/0001"), DBNull.Value, Me.Before)
        Fm.CmClientAfter.Value = IIf(Me.After = CDate("1/1/0001"), DBNull.Value, Me.After)

        ' Searches the trainer list for TrainerName; when the end of the list is reached without a
        ' match, the first entry is selected.
        Dim i As Integer = 0
        While Fm.CmClientTrainer.Items(i).ToString <> Me.TrainerName
            i = i + 1
            If i = Fm.CmClientTrainer.Items.Count Then
                i = 0
                Exit While
            End If
        End While
        Fm.CmClientTrainer.SelectedIndex = i

        ' Walks the height-unit list codes until Code equals HeightUnitsCode, then searches the
        ' combo for that row's Description. Neither loop has an end test, so both the code and its
        ' description must be present.
        SQL = "Select Code, Description, LanguageCode, SubList, Conversion from ListCode where ListCode = 1"
        rs.Open(SQL, DB)
        rs.MoveFirst()
        While rs.Fields("Code").value <> Me.HeightUnitsCode
            rs.MoveNext()
        End While
        i = 0
        While Fm.CmClientHeight.Items(i) <> rs.Fields("Description").value
            i = i + 1
        End While
        Fm.CmClientHeight.SelectedIndex = i

        If Me.Status = "A" Then
            Fm.RBClientActive.Checked = True
        Else
            Fm.RBClientInactive.Checked = True
        End If
        Fm.CmClientSince.Value = Me.Since
        Fm.EnClientNotes.Text = Me.Notes

        PopulateClientPhone(Fm)
        PopulateClientEmail(Fm)
        PopulateClientDoctor(Fm)

        rs.Close()

        ' Photos are found by name: for ClientId 42 the files are Face42.jpg, Before42.jpg and
        ' After42.jpg under PicPath. A missing file clears that picture box so an earlier client's
        ' photo is not left showing.
        If Dir(PicPath & "Face" & ClientId & ".jpg") <> "" Then
            pict = New FileStream(PicPath & "Face" & ClientId & ".jpg", FileMode.Open, FileAccess.Read)
            Fm.ImFace.Image = Image.FromStream(pict)
            pict.Close()
        Else
            Fm.ImFace.Image = Nothing
        End If

        If Dir(PicPath & "Before" & ClientId & ".jpg") <> "" Then
            pict = New FileStream(PicPath & "Before" & ClientId & ".jpg", FileMode.Open, FileAccess.Read)
            Fm.ImBefore.Image = Image.FromStream(pict)
            pict.Close()
        Else
            Fm.ImBefore.Image = Nothing
        End If

        If Dir(PicPath & "After" & ClientId & ".jpg") <> "" Then
            pict = New FileStream(PicPath & "After" & ClientId & ".jpg", FileMode.Open, FileAccess.Read)
            Fm.ImAfter.Image = Image.FromStream(pict)
            pict.Close()
        Else
            Fm.ImAfter.Image = Nothing
        End If

        Fm.EnableDisableClient(True)

    End Sub

    ''' <summary>
    ''' Fills the phone table with the client's ClientLists rows of type 'P'. The columns are
    ''' created on the first call only; later calls empty the rows and refill them.
    ''' </summary>
    Public Sub PopulateClientPhone(ByRef Fm As FmMain)

        Dim rs As New CADORecordset
        Dim SQL As String
        Dim dr As DataRow

        If GRClientPhoneGridData.Columns.Count = 0 Then
            GRClientPhoneGridData.Columns.Add("Value1")
            GRClientPhoneGridData.Columns.Add("Value2")
            GRClientPhoneGridData.Columns.Add("ListId")
            GRClientPhoneGridData.Columns.Add("ClientId")
        Else
            GRClientPhoneGridData.Clear()
        End If

        SQL = "Select Value1, Value2, ListId, ClientId from ClientLists where ListType = 'P' and ClientId = " & ClientId
        rs.Open(SQL, DB)
        While Not rs.EOF
            dr = GRClientPhoneGridData.NewRow
            dr("Value1") = rs.Fields("Value1").value
            dr("Value2") = rs.Fields("Value2").value
            dr("ListId") = rs.Fields("ListId").value
            dr("ClientId") = rs.Fields("ClientId").value
            GRClientPhoneGridData.Rows.Add(dr)
            rs.MoveNext()
        End While

        ' The grid is bound only once, when it has no data source; that first bind hides ListId
        ' and ClientId (display columns 2 and 3). Later calls refresh it and clear the selection,
        ' because the same table is still bound.
        If Fm.GRClientPhone.DataSource Is Nothing Then
            Fm.GRClientPhone.SetDataBinding(GRClientPhoneGridData, "", False)
            Fm.GRClientPhone.Splits.Item(0).DisplayColumns(2).Visible = False
            Fm.GRClientPhone.Splits.Item(0).DisplayColumns(3).Visible = False
            Fm.GRClientPhone.HScrollBar.Style = C1.Win.C1TrueDBGrid.ScrollBarStyleEnum.Automatic
            Fm.GRClientPhone.ColumnHeaders = False
        Else
            Fm.GRClientPhone.Refresh()
            Fm.GRClientPhone.SelectedRows.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as PopulateClientPhone, using ListType 'E' and the email grid.
    ''' </summary>
    Public Sub PopulateClientEmail(ByRef Fm As FmMain)

        Dim rs As New CADORecordset
        Dim SQL As String
        Dim dr As DataRow

        If GRClientEmailGridData.Columns.Count = 0 Then
            GRClientEmailGridData.Columns.Add("Value1")
            GRClientEmailGridData.Columns.Add("Value2")
            GRClientEmailGridData.Columns.Add("ListId")
            GRClientEmailGridData.Columns.Add("ClientId")
        Else
            GRClientEmailGridData.Rows.Clear()
        End If

        SQL = "Select Value1, Value2, ListId, ClientId from ClientLists where ListType = 'E' and ClientId = " & ClientId
        rs.Open(SQL, DB)
        While Not rs.EOF
            dr = GRClientEmailGridData.NewRow
            dr("Value1") = rs.Fields("Value1").value
            dr("Value2") = rs.Fields("Value2").value
            dr("ListId") = rs.Fields("ListId").value
            dr("ClientId") = rs.Fields("ClientId").value
            GRClientEmailGridData.Rows.Add(dr)
            rs.MoveNext()
        End While

        If Fm.GRClientEmail.DataSource Is Nothing Then
            Fm.GRClientEmail.SetDataBinding(GRClientEmailGridData, "", False)
            Fm.GRClientEmail.Splits.Item(0).DisplayColumns(2).Visible = False
            Fm.GRClientEmail.Splits.Item(0).DisplayColumns(3).Visible = False
            Fm.GRClientEmail.HScrollBar.Style = C1.Win.C1TrueDBGrid.ScrollBarStyleEnum.Automatic
            Fm.GRClientEmail.ColumnHeaders = False
        Else
            Fm.GRClientEmail.Refresh()
            Fm.GRClientEmail.SelectedRows.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern with ListType 'D' and a third value column, so the hidden ListId and ClientId
    ''' are display columns 3 and 4, and horizontal scrolling is turned off.
    ''' </summary>
    Public Sub PopulateClientDoctor(ByRef Fm As FmMain)

        Dim rs As New CADORecordset
        Dim SQL As String
        Dim dr As DataRow

        If GRClientDoctorGridData.Columns.Count = 0 Then
            GRClientDoctorGridData.Columns.Add("Value1")
            GRClientDoctorGridData.Columns.Add("Value2")
            GRClientDoctorGridData.Columns.Add("Value3")
            GRClientDoctorGridData.Columns.Add("ListId")
            GRClientDoctorGridData.Columns.Add("ClientId")
        Else
            GRClientDoctorGridData.Rows.Clear()
        End If

        SQL = "Select Value1, Value2, Value3, ListId, ClientId from ClientLists where ListType = 'D' and "
        SQL = SQL & "ClientId = " & ClientId
        rs.Open(SQL, DB)
        While Not rs.EOF
            dr = GRClientDoctorGridData.NewRow
            dr("Value1") = rs.Fields("Value1").value
            dr("Value2") = rs.Fields("Value2").value
            dr("Value3") = rs.Fields("Value3").value
            dr("ListId") = rs.Fields("ListId").value
            dr("ClientId") = rs.Fields("ClientId").value
            GRClientDoctorGridData.Rows.Add(dr)
            rs.MoveNext()
        End While

        If Fm.GRClientDoctors.DataSource Is Nothing Then
            Fm.GRClientDoctors.SetDataBinding(GRClientDoctorGridData, "", False)
            Fm.GRClientDoctors.Splits.Item(0).DisplayColumns(3).Visible = False
            Fm.GRClientDoctors.Splits.Item(0).DisplayColumns(4).Visible = False
            Fm.GRClientDoctors.HScrollBar.Style = C1.Win.C1TrueDBGrid.ScrollBarStyleEnum.None
            Fm.GRClientDoctors.ColumnHeaders = False
        Else
            Fm.GRClientDoctors.Refresh()
            Fm.GRClientDoctors.SelectedRows.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Reads every editable control back into the fields and resolves the chosen trainer and height
    ''' unit to their codes. Only Save calls it.
    ''' </summary>
    Private Sub GetFromForm(ByRef Fm As FmMain)

        Dim rs As New CADORecordset
        Dim SQL As String

        ClientPTId = Fm.EnClientId.Text
        Name = Fm.EnClientName.Text
        Address1 = Fm.EnClientAddress1.Text
        Address2 = Fm.EnClientAddress2.Text
        City = Fm.EnClientCity.Text
        State = Fm.EnClientState.Text
        Zip = Fm.EnClientZip.Text
        Country = Fm.EnClientCountry.Text
        Occupation = Fm.EnClientOccupation.Text
        Contact = Fm.EnClientContact.Text
        ContactPhone = Fm.EnClientPhone.Text
        Referred = Fm.EnClientReferred.Text
        ' An empty date picker yields DBNull, which becomes Nothing and so 1/1/0001; Save rejects
        ' that value for DOB and Since.
        DOB = CDate(IIf(IsDBNull(Fm.CmClientDOB.Value), Nothing, Fm.CmClientDOB.Value))
        ' Index 0 maps to "M" and anything else to "F", the reverse of PopulateClientScreen.
        Gender = IIf(Fm.CmClientGender.SelectedIndex = 0, "M", "F")
        Height = Fm.EnClientHeight.Text
        NoMail = Fm.CBClientNoMail.Checked
        Before = CDate(IIf(IsDBNull(Fm.CmClientBefore.Value), Nothing, Fm.CmClientBefore.Value))
        After = CDate(IIf(IsDBNull(Fm.CmClientAfter.Value), Nothing, Fm.CmClientAfter.Value))

        TrainerName = Fm.CmClientTrainer.SelectedItem.ToString

        ' Only practitioners with a non-empty PractitionerLogin match. No match sets TrainerId to
        ' -1, which Save reports as an invalid trainer.
        SQL = "Select Practitioner_Code from Practitioner where Practitioner_Name = '"
        SQL = SQL & Replace(TrainerName, "'", "''") & "' and len(PractitionerLogin)>0 "
        rs.Open(SQL, DB)
        If rs.EOF Then
            TrainerId = -1
        Else
            TrainerId = CLng(rs.Fields(0).Value)
        End If
        rs.Close()

        ' The selected description is turned back into its code. The first row is read without an
        ' EOF test, so the description must exist in list 1.
        SQL = "Select [Code] from ListCode where ListCode = 1 and Description = '"
        SQL = SQL & Replace(Fm.CmClientHeight.SelectedItem.ToString, "'", "''") & "'"
        rs.Open(SQL, DB)
        HeightUnitsCode = CInt(rs.Fields(0).Value)
        rs.Close()

        Status = IIf(Fm.RBClientActive.Checked, "A", "I")
        Since = CDate(IIf(IsDBNull(Fm.CmClientSince.Value), Nothing, Fm.CmClientSince.Value))
        Notes = Fm.EnClientNotes.Text

    End Sub

    ''' <summary>
    ''' Returns False after showing a message at the first failed check, in the order trainer,
    ''' height, since date, birth date, client id, name; nothing is written then. Otherwise it
    ''' executes one Update and returns True.
    ''' </summary>
    Public Function Save(ByRef Fm As FmMain) As Boolean

        Dim SQL As String

        GetFromForm(Fm)

        ' Each text field passes through DeQuote before being placed between single quotes in the
        ' statement.
        Name = DeQuote(Name, False)
        ClientPTId = DeQuote(ClientPTId, False)
        Address1 = DeQuote(Address1, False)
        Address2 = DeQuote(Address2, False)
        City = DeQuote(City, False)
        State = DeQuote(State, False)
        Zip = DeQuote(Zip, False)
        Country = DeQuote(Country, False)
        Occupation = DeQuote(Occupation, False)
        Contact = DeQuote(Contact, False)
        ContactPhone = DeQuote(ContactPhone, False)
        Referred = DeQuote(Referred, False)
        Notes = DeQuote(Notes, False)

        If Me.TrainerId = -1 Then
            MsgBox("A valid Trainer must be selected for this client.", MsgBoxStyle.OkOnly, Security.Title)
            Return False
        ElseIf Not IsNumber(Height) Then
            MsgBox("A valid height must be specified.", MsgBoxStyle.OkOnly, Security.Title)
            Return False
        ElseIf Since = CDate("1/1/0001") Then
            MsgBox("A valid customer since date must be specified.", MsgBoxStyle.OkOnly, Security.Title)
            Return False
        ElseIf DOB = CDate("1/1/0001") Then
            MsgBox("A valid date of birth must be specified.", MsgBoxStyle.OkOnly, Security.Title)
            Return False
        ElseIf Len(ClientPTId) = 0 Then
            MsgBox("A valid client id must be entered.", MsgBoxStyle.OkOnly, Security.Title)
            Return False
        ElseIf Len(Name) = 0 Then
            MsgBox("A valid name must be specified.", MsgBoxStyle.OkOnly, Security.Title)
            Return False
        Else

            SQL = "Update Client Set ClientPTId = '" & ClientPTId & "', Name = '" & Name
            SQL = SQL & "', Address1 = '" & Address1
            SQL = SQL & "', Address2 = '" & Address2
            SQL = SQL & "', City = '" & City
            SQL = SQL & "', State = '" & State
            SQL = SQL & "', Zip = '" & Zip
            SQL = SQL & "', Occupation = '"
            ' An unset picture date (1/1/0001) is written as null; any other date becomes a
            ' #MM/dd/yyyy# literal without its time.
            SQL += Occupation & "', BeforePicDate = " & _
            IIf(Before = CDate("1/1/0001"), "null", Format(Before, "\#MM\/dd\/yyyy\#"))
            SQL += ", AfterPicDate = " & _
            IIf(After = CDate("1/1/0001"), "null", Format(After, "\#MM\/dd\/yyyy\#"))
            SQL = SQL & ", EmergencyContact = '" & Contact
            SQL = SQL & "', ContactPhone = '" & ContactPhone
            SQL = SQL & "', ReferredBy = '" & Referred
            SQL = SQL & "', DOB = " & Format(DOB, "\#MM\/dd\/yyyy\#")
            SQL = SQL & ", Gender = '" & Gender
            SQL = SQL & "', Height = " & Height
            SQL = SQL & ", HeightUnitsCode = " & CStr(HeightUnitsCode)
            SQL = SQL & ", Status = '" & Status
            SQL = SQL & "', CreateDate = " & Format(Since, "\#MM\/dd\/yyyy\#")
            SQL += ", Notes = '" & Notes & _
            "', DoNotContact = " & IIf(NoMail, "True", "False")
            ' Every save also writes ClientFee 0 and StartDate 1/1/1900, whatever those columns
            ' held before.
            SQL += ", ClientFee = 0, StartDate = #1/1/1900#, "
            SQL += "Country = '" & Country & "', Practitioner_Code = " & TrainerId.ToString
            SQL = SQL & " Where ClientId = " & ClientId
            DC.Execute(SQL)

        End If

        Return True

    End Function

    ''' <summary>
    ''' Returns the phone entry with the lowest ListId for this client, or "" when the client has
    ''' none.
    ''' </summary>
    Public Function GetClientPhone() As String

        Dim rs As New CADORecordset
        Dim SQL As String

        SQL = "Select Value1 from ClientLists where ListType = 'P' and ClientId = "
        SQL = SQL & ClientId & " and ListId = (Select Min(ListId) from ClientLists where "
        SQL = SQL & "ListType = 'P' and ClientId = " & ClientId & ")"
        rs.Open(SQL, DB)
        If rs.EOF Then
            GetClientPhone = ""
        Else
            GetClientPhone = CStr(rs.Fields(0).Value)
        End If
        rs.Close()

    End Function

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Loads the client at once; if CId is not found the object stays cleared with ClientId -1.
    ''' </summary>
    Public Sub New(ByVal CId As Long)

        GetClient(CId)

    End Sub

    ''' <summary>
    ''' Returns how many scheduled uses of ItemId between SDate and EDate exceed the client's paid
    ''' quantity. For example 4 units bought, 0 voided and 6 counted appointments give 4 - 6 = -2,
    ''' returned as 2; a negative result means paid units are left over.
    ''' </summary>
    Public Function GetUnpurchased( _
    ByVal ItemId As Long, _
    ByVal SDate As Date, ByVal EDate As Date _
    ) As Long

        ' This is for a single item only
        Dim rs As New CADORecordset
        Dim appt As CAppointment
        Dim apc As Infragistics.Win.UltraWinSchedule.AppointmentsSubsetCollection
        Dim SQL As String
        Dim UsedCount As Long = 0
        Dim bFound As Boolean
        Dim i As Integer
        Dim ad As Infragistics.Win.UltraWinSchedule.Appointment = Nothing

        ' With no appointment data for this item on any of the client's appointments, the result
        ' is 0 and nothing else is queried.
        SQL = "Select ItemId from AppointmentData where ItemId = " & ItemId.ToString
        SQL = SQL & " and DataKey in (Select DataKey from AppointmentClients where ClientId = "
        SQL = SQL & ClientId.ToString & ") "
        rs.Open(SQL, DB)
        If rs.EOF Then
            rs.Close()
            Return 0
        Else
            rs.Close()
        End If

        ' Quantity bought is each purchase's quantity times its price row's quantity, so 2
        ' purchases of a 5-unit price count as 10. Cancel fee lines are excluded.
        SQL = "Select Items.Name, sum(ItemPrices.Quantity * Purchases.Quantity) from "
        SQL = SQL & "Purchases, ItemPrices, Items Where Items.ItemId = ItemPrices.ItemId and "
        SQL = SQL & "Purchases.ItemId = ItemPrices.ItemId and Purchases.PriceId = ItemPrices.PriceId "
        SQL = SQL & "and ClientId = " & ClientId.ToString
        SQL = SQL & " and Items.ItemId = " & ItemId.ToString
        SQL = SQL & " and not Purchases.Description like 'Cancel Fee%' "
        SQL = SQL & " group by Items.Name"

        rs.Open(SQL, DB)
        If rs.EOF Then
            UsedCount = 0
        Else
            UsedCount = rs.Fields(1).Value
        End If
        rs.Close()

        ' Subtracts the quantity on invoices with status 'V' for the same item, leaving out
        ' ItemCode 'I' items. The wildcard in the cancel fee pattern is chosen by the same ini
        ' switch as GetAppStatusId.
        SQL = "Select [Name], Sum(Purchases.Quantity * ItemPrices.Quantity) as Q, Items.ItemId "
        SQL = SQL & "from Purchases, Items, Invoices, "
        SQL = SQL & "ItemPrices where Items.ItemId = Purchases.ItemId and Items.ItemId = "
        SQL = SQL & "ItemPrices.ItemId and ItemPrices.PriceId = Purchases.PriceId and ItemCode <> 'I' "
        SQL = SQL & "and Purchases.ClientId = " & ClientId.ToString & " and Invoices.InvoiceId = "
        SQL = SQL & "Purchases.InvoiceId and InvoiceStatus = 'V' and Purchases.ItemId = "
        SQL = SQL & ItemId.ToString
        SQL = SQL & " and not Purchases.Description like '"
        If Pic.GetIni("ElteTo", "SQLServer", Application.StartupPath & "\ElteTo.ini") = "True" Then
            SQL = SQL & "Cancel Fee*"
        Else
            SQL = SQL & "Cancel Fee%"
        End If
        SQL = SQL & "' group by [Name], Items.ItemId order by [Name] "
        rs.Open(SQL, DB)
        If Not rs.EOF Then
            If Not IsDBNull(rs.Fields(1).Value) Then
                UsedCount = UsedCount - rs.Fields(1).Value
            End If
        End If
        ' The balance is clamped at zero before appointments are subtracted, so a larger
        ' subtracted quantity cannot start it below zero.
        If UsedCount < 0 Then
            UsedCount = 0
        End If
        rs.Close()

        ' get all appointments for client
        SQL = "Select [Key], StartDateTime, EndDateTime, OwnerKey, DataKey, Subject, "
        SQL = SQL & "RecurrenceId, Recurrence, OriginalStartDateTime, AllProperties "
        SQL = SQL & " from Appointments where RecurrenceId is Null and DataKey in "
        SQL = SQL & "(Select DataKey from "
        SQL = SQL & "AppointmentClients where ClientId = " & ClientId.ToString & ") "
        If Not Security.Demo Then
            SQL = SQL & "and OwnerKey <> '1' "
        End If
        rs.Open(SQL, DB)
        While Not rs.EOF
            Try
                ' Any failure to fetch the owner's appointments in the range aborts the whole
                ' count with a logged message and a result of 0.
                apc = FMain.DInfo.GetAppointmentsInRange(SDate, EDate, FMain.DInfo.Owners.Item(rs.Fields("OwnerKey").value))
            Catch ex As Exception
                WriteEvent("C.GetUnpurchased error: " & ex.Message)
                Return 0
            End Try
            If apc.Count > 0 Then
                i = 0
                ' Looks for an in-range appointment with this row's DataKey; when one is found, ad
                ' is that appointment and the fallback below is skipped.
                While apc(i).DataKey <> rs.Fields("DataKey").value
                    i = i + 1
                    If i = apc.Count Then
                        i = -1
                        Exit While
                    End If
                End While
                If i > -1 Then
                    ad = apc(i)
                End If
            Else
                i = -1
            End If

            ' get default appointment
            If i = -1 And FMain.DInfo.Appointments.Count > 0 Then
                i = 0
                While FMain.DInfo.Appointments(i).DataKey <> rs.Fields("DataKey").value
                    i = i + 1
                    If i = FMain.DInfo.Appointments.Count Then
                        i = -1
                        Exit While
                    End If
                End While
                If (i > -1) AndAlso (FMain.DInfo.Appointments(i).Recurrence IsNot Nothing) AndAlso _
                FMain.DInfo.Appointments(i).Recurrence.Variances.Count > 0 Then
                    bFound = False
                    For Each ad In FMain.DInfo.Appointments(i).Recurrence.Variances
                        If ad.StartDateTime = FMain.DInfo.Appointments(i).StartDateTime Then
                            bFound = True
                            Exit For
                        End If
                    Next
                    If Not bFound Then
                        ad = FMain.DInfo.Appointments(i)
                    End If
                ElseIf i > -1 Then
                    ad = FMain.DInfo.Appointments(i)
                End If

            End If

            ' Appointments not lying wholly inside SDate..EDate are skipped.
            If (ad.StartDateTime < SDate) Or (ad.EndDateTime > EDate) Then
                GoTo NextAppt
            End If

            ' Get compositions of appointments or variances
            If i > -1 Then
                appt = New CAppointment(ad, DialogStatus.UNKNOWN)
                While Not appt Is Nothing

                    ' Only the first-staff copy of an occurrence is counted, so an appointment
                    ' with several staff members counts once. Removed occurrences and those
                    ' without this client are ignored.
                    If appt.IsFirstStaff And Not appt.IsRemoved And appt.Clients.Contains(ClientId) Then

                        ' count usage
                        Try
                            ' An occurrence uses a unit unless the client's status is unscheduled,
                            ' client-cancelled or no-show. Each counted occurrence lowers
                            ' UsedCount by one.
                            If appt.ItemId = ItemId And appt.AppointmentStatus(ClientId) <> FAppointmentStatusEnum.UNSCHEDULED And _
                            appt.AppointmentStatus(ClientId) <> FAppointmentStatusEnum.CLIENTCANCELED And _
                            appt.AppointmentStatus(ClientId) <> FAppointmentStatusEnum.NOSHOW Then
                                UsedCount -= 1
                            End If
                        Catch ex As Exception
                            ' An error here shows a message and End stops the whole application.
                            MsgBox("Err in DataSourceChanged - " & ex.Message, MsgBoxStyle.OkOnly, Security.Title)
                            End
                        End Try

                    End If

                    ' A single appointment stops after one pass. A recurring one moves to its next
                    ' occurrence up to EDate; the loop stops when there is none, or when the same
                    ' start and end come back, which would otherwise repeat forever.
                    If appt.IsSingleAppointment Then
                        appt = Nothing
                    Else
                        ad = appt.GetNextAppointment(EDate, False)
                        If (ad Is Nothing) OrElse _
                        ((ad.StartDateTime = appt.StartDateTime) And (ad.EndDateTime = appt.EndDateTime)) Then
                            appt = Nothing
                        Else
                            appt = New CAppointment(ad, DialogStatus.UNKNOWN)
                        End If
                    End If
                End While
            End If
NextAppt:
            rs.MoveNext()
        End While

        Return (UsedCount * -1)

    End Function

    ''' <summary>
    ''' Returns Height followed by a space and the unit's description from language 0. When no
    ''' description row exists, Height is returned alone.
    ''' </summary>
    Public Function GetHeight() As String

        Dim rs As New CADORecordset
        Dim SQL As String

        GetHeight = Me.Height.ToString
        SQL = "Select Description from ListCode where ListCode = 1 and LanguageCode = 0 and "
        SQL = SQL & "Code = " & Me.HeightUnitsCode.ToString
        rs.Open(SQL, DB)
        If Not rs.EOF Then
            GetHeight += " " & rs.Fields(0).Value
        End If
        rs.Close()
        Return GetHeight

    End Function

    ''' <summary>
    ''' Returns the email entry with the lowest ListId for this client, or "" when there is none;
    ''' HasEmail relies on that empty result.
    ''' </summary>
    Public Function GetEmail() As String

        Dim rs As New CADORecordset
        Dim SQL As String

        SQL = "Select Value1 from ClientLists where ListType = 'E' and ClientId = "
        SQL = SQL & ClientId & " and ListId = (Select Min(ListId) from ClientLists where "
        SQL = SQL & "ListType = 'E' and ClientId = " & ClientId & ")"
        rs.Open(SQL, DB)
        If rs.EOF Then
            GetEmail = ""
        Else
            GetEmail = CStr(rs.Fields(0).Value)
        End If
        rs.Close()

    End Function

    ''' <summary>
    ''' Acts only for a client-cancelled status: it adds one purchase of the item's cancel fee with
    ''' quantity 1, price id 0, no invoice and today's date. Any other status does nothing.
    ''' </summary>
    Public Sub SetFee(ByVal StatusId As Int16, ByVal ItemId As Long)

        Dim rs As New CADORecordset
        Dim SQL As String
        Dim Fee As Double
        Dim PurchaseId As Long
        Dim I As CItem
        Dim D As String

        I = Items.GetItem(ItemId)

        If StatusId = FAppointmentStatusEnum.CLIENTCANCELED Then
            Fee = I.CancelFee
            D = "Cancel Fee for " & I.Name
            ' The new PurchaseId is one more than the highest PurchaseId among this client's
            ' purchases, or 1 when the client has none.
            SQL = "Select Max(PurchaseId) from Purchases where ClientId = " & ClientId.ToString
            rs.Open(SQL, DB)
            If IsDBNull(rs.Fields(0).Value) Then
                PurchaseId = 1
            Else
                PurchaseId = rs.Fields(0).Value + 1
            End If
            rs.Close()

            SQL = "Insert into Purchases (PurchaseId, ClientId, ItemId, PriceId, InvoiceId, [DateTime], "
            SQL = SQL & "Description, Price, Quantity, Tax) Values (" & PurchaseId.ToString & ", "
            SQL = SQL & ClientId.ToString & ", " & I.ItemId.ToString & ", 0"
            ' The description begins "Cancel Fee", which the Cancel Fee filters in GetUnpurchased
            ' keep out of the item counts.
            SQL = SQL & ", null, " & Format(Date.Now, "\#MM\/dd\/yyyy\#") & ", '" & Replace(D, "'", "''") & "', "
            ' Invariant culture keeps a period as the decimal mark, so a fee of 12.5 is written as
            ' 12.5 and not 12,5 under a comma-decimal locale.
            SQL = SQL & Fee.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", 1, " & I.SalesTax.ToString(System.Globalization.CultureInfo.InvariantCulture) & ")"
            DC.Execute(SQL)

        End If

    End Sub

End Class
