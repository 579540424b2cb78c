' Holds one client's profile in public fields, loads it from the Client and Practitioner tables,
' shows it on the main form, reads it back from the form and writes it with a single UPDATE.
' GetClient clears the object and fills it from one row. PopulateClientScreen copies the fields
' into FmMain controls, fills the phone, email and doctor DataTables from ClientLists, and binds
' them to grids. Save pulls the form back through GetFromForm, validates and updates the row keyed
' by ClientId. The getters each run their own query on the shared DB connection using the current
' ClientId, so ClientId must be set first by the constructor, SetClient or GetClient.
Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
''' <summary>
''' Option Strict Off lets untyped values land in typed fields throughout: IIf results, recordset
''' values, form text such as Height and strings such as "1/1/1900" are all converted at run time.
''' </summary>
Public Class CClient
    ''' <summary>
    ''' Each table backs one grid on FmMain; its columns are added on the first Populate call, and
    ''' later calls or Clear remove only the rows.
    ''' </summary>
    Public GRClientEmailGridData As New DataTable
    Public GRClientDoctorGridData As New DataTable
    Public GRClientPhoneGridData As New DataTable


    ''' <summary>
    ''' -1 marks a client that is not loaded; GetClient sets the real id only after it finds a row.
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
    ''' <summary>
    ''' An unset Date holds 1/1/0001, which Save rejects as a missing birth date.
    ''' </summary>
    Public DOB As Date
    Public Gender As String = ""
    Public Height As Double
    ''' <summary>
    ''' Before and After use 1/1/0001 (Date's Nothing) for "no picture date", which
    ''' PopulateClientScreen shows as an empty control and Save writes as null.
    ''' </summary>
    Public Before As Date
    Public After As Date
    Public HeightUnitsCode As Integer
    Public Status As String
    Public Since As Date
    Public Notes As String
    Public Country As String
    Public TrainerId As Long
    Public TrainerName As String
    Public Selected As Boolean = False
    ''' <summary>
    ''' GetClient fills only Calories, Fat, Protein and Carbs of this group; the others keep
    ''' whatever value they already hold.
    ''' </summary>
    Public Calories As Short = 0
    Public Fat As Short = 0
    Public Carbs As Short = 0
    Public Protein As Short = 0
    Public SatFat As Short = 0
    Public Cholesterol As Short = 0
    Public Fiber As Short = 0
    Public Sodium As Short = 0

    ''' <summary>
    ''' A new object starts with every category at 1, Clear sets 0, and GetClient sets -1 for a null
    ''' column.
    ''' </summary>
    Public CategoryId1 As Short = 1
    Public CategoryId2 As Short = 1
    Public CategoryId3 As Short = 1
    Public CategoryId4 As Short = 1
    Public CategoryId5 As Short = 1
    Public CategoryId6 As Short = 1

    Public ExerciseNotes As String = ""

    Public RMR As String
    Public RMRCalories As Short
    Public TargetWeightAmount As Double
    Public NoIdealWeight As Boolean = False

    Public Sub New()
        'Do Nothing
    End Sub

    ''' <summary>
    ''' Loads the client at once; if no row is found the object stays cleared, with ClientId -1.
    ''' </summary>
    Public Sub New(ByVal CId As Long)

        GetClient(CId)
        Exit Sub

    End Sub

    ''' <summary>
    ''' Only the code "A" counts as active, so the "" left by Clear reads as inactive.
    ''' </summary>
    Public Function IsActive() As Boolean

        If Status = "A" Then
            IsActive = True
        Else
            IsActive = False
        End If


    End Function

    Public Function HasAddress() As Boolean
        ' Or does not short-circuit, so all four Length calls run. These fields start as "" and
        ' GetClient maps nulls to "", which keeps them from being Nothing. Address2 and Country
        ' play no part in the check.
        If Address1.Length = 0 Or City.Length = 0 Or State.Length = 0 Or Zip.Length = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    Public Function HasEmail() As Boolean
        ' Each call runs a database query through GetEmail.
        If GetEmail() = "" Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Wherever the object is converted to text, the client's name is shown.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Name
    End Function


    ''' <summary>
    ''' Sets only the id and name, with no database read, so key-based getters and SaveExerciseNotes
    ''' can run without a full load.
    ''' </summary>
    Public Sub SetClient(ByVal CId As Long, ByVal N As String)

        ClientId = CId
        Name = N

    End Sub

    ''' <summary>
    ''' Reads the column straight from the database, not from a field. A missing row or a null value
    ''' returns Nothing, which the caller receives as 1/1/0001.
    ''' </summary>
    Public Function GetTargetWeightDate() As Date
        Dim CA As New CADORecordset

        CA.Open("Select TargetWeightDate from Client where ClientId = " & ClientId.ToString, DB)
        Try
            If Not CA.EOF Then
                If Not IsDBNull(CA.Fields("TargetWeightDate").value) Then
                    Return CA.Fields(0).Value
                End If
            End If
        Finally
            ' Finally runs after the Return value has been read, so the recordset is closed on
            ' every path through the Try.
            CA.Close()
        End Try

        Return Nothing

    End Function


    ''' <summary>
    ''' The field TargetWeightAmount holds the value from the last GetClient; this rereads the
    ''' current value. A missing row or null becomes 0.0.
    ''' </summary>
    Public Function GetTargetWeightAmount() As Double
        Dim CA As New CADORecordset

        CA.Open("Select TargetWeightAmount from Client where ClientId = " & ClientId.ToString, DB)
        Try
            If Not CA.EOF Then
                If Not IsDBNull(CA.Fields("TargetWeightAmount").value) Then
                    Return CA.Fields(0).Value
                End If
            End If
        Finally
            CA.Close()
        End Try

        Return Nothing

    End Function

    ''' <summary>
    ''' Returns Nothing when the client row is missing; otherwise it returns the raw field value.
    ''' </summary>
    Public Function GetActivityLevel() As String
        Dim CA As New CADORecordset

        CA.Open("Select ActivityLevelCode from Client where ClientId = " & ClientId.ToString, DB)
        Try
            If CA.EOF Then
                Return Nothing
            End If

            Return CA.Fields(0).Value
        Finally
            CA.Close()
        End Try


    End Function


    ''' <summary>
    ''' Returns the object to the "no client" state that GetClient relies on when a lookup fails.
    ''' The grid tables keep their columns, DOB and Since become 1/1/1900, and Before and After
    ''' become 1/1/0001.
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
        DOB = "1/1/1900"
        Gender = ""
        Height = 0
        Before = Nothing
        After = Nothing
        HeightUnitsCode = -1
        Status = ""
        Since = "1/1/1900"
        Notes = ""

        TrainerId = -1
        TrainerName = ""
        CategoryId1 = 0
        CategoryId2 = 0
        CategoryId3 = 0
        CategoryId4 = 0
        CategoryId5 = 0
        CategoryId6 = 0
        ExerciseNotes = ""
        Fat = 0
        Cholesterol = 0
        Protein = 0
        Calories = 0
        SatFat = 0
        Carbs = 0
    End Sub

    ''' <summary>
    ''' Reloads whatever ClientId currently holds.
    ''' </summary>
    Public Sub GetClient()
        GetClient(ClientId)
    End Sub

    ''' <summary>
    ''' The first query inner-joins the client to its own practitioner. If that returns nothing, for
    ''' example because the client's Practitioner_Code has no Practitioner row, a second query pairs
    ''' the client with practitioner 1 instead.
    ''' </summary>
    Public Sub GetClient(ByVal CId As Long)
        Dim CA As New CADORecordset
        Dim Sql As String

        ' Clearing first means a client that is not found leaves a blank object with ClientId -1,
        ' not the previous client's data.
        Clear()


        Sql = "Select ClientPTId, Name, Client.Address1, Client.Address2, Client.City, "
        Sql &= "Client.State, Client.Zip, Occupation, BeforePicDate, AfterPicDate, "
        Sql &= "Client.EmergencyContact, Client.ContactPhone, ReferredBy, Client.DOB, "
        Sql &= "Client.Gender, Client.Height, "
        Sql &= "HeightUnitsCode, Client.Status, Client.CreateDate, Client.Notes, DoNotContact, "
        Sql &= "Practitioner_Name, Practitioner.Practitioner_Code, ClientFee, Client.StartDate, Country, "
        Sql &= "CategoryId1, CategoryId2, CategoryId3, CategoryId4, CategoryId5, CategoryId6, ExerciseNotes, "
        Sql &= "RMR, RMRCalories, TargetWeightAmount, Fat, Carbohydrates, Protein "
        Sql &= "from Client, Practitioner where Practitioner.Practitioner_Code = "
        Sql &= "Client.Practitioner_Code and ClientID = " & CId

        CA.Open(Sql, DB)
        If CA.EOF Then
            Sql = "Select ClientPTId, Name, Client.Address1, Client.Address2, Client.City, "
            Sql &= "Client.State, Client.Zip, Occupation, BeforePicDate, AfterPicDate, "
            Sql &= "Client.EmergencyContact, Client.ContactPhone, ReferredBy, Client.DOB, "
            Sql &= "Client.Gender, Client.Height, "
            Sql &= "HeightUnitsCode, Client.Status, Client.CreateDate, Client.Notes, DoNotContact, "
            Sql &= "Practitioner_Name, Practitioner.Practitioner_Code, ClientFee, Client.StartDate, Country, "
            Sql &= "CategoryId1, CategoryId2, CategoryId3, CategoryId4, CategoryId5, CategoryId6, ExerciseNotes, "
            Sql &= "RMR, RMRCalories, TargetWeightAmount,Fat, Carbohydrates, Protein "
            ' In this fallback the trainer id and name come from practitioner 1, not from the
            ' client's own code.
            Sql &= "from Client, Practitioner where Practitioner.Practitioner_Code = 1 "
            Sql &= "and ClientID = " & CId
            CA.Close()
            CA.Open(Sql, DB)
            ' The client id itself does not exist, so the object stays cleared.
            If CA.EOF Then
                CA.Close()
                Exit Sub
            End If
        End If

        ' ClientId is assigned only once a row is in hand.
        ClientId = CId
        ' ClientPTId, Name, DOB, Gender, Height, the practitioner columns, HeightUnitsCode, Status
        ' and CreateDate are assigned without a DBNull test, so each must be non-null; a null
        ' cannot be converted and raises an error.
        ClientPTId = CA.Fields("ClientPTId").value
        Name = CA.Fields("Name").value
        ' IIf evaluates both branches, which is harmless here because reading a field has no side
        ' effects.
        Address1 = IIf(IsDBNull(CA.Fields("Address1").value), "", CA.Fields("Address1").value)
        Address2 = IIf(IsDBNull(CA.Fields("Address2").value), "", CA.Fields("Address2").value)
        City = IIf(IsDBNull(CA.Fields("City").value), "", CA.Fields("City").value)
        State = IIf(IsDBNull(CA.Fields("State").value), "", CA.Fields("State").value)
        Zip = IIf(IsDBNull(CA.Fields("Zip").value), "", CA.Fields("Zip").value)
        Occupation = IIf(IsDBNull(CA.Fields("Occupation").value), "", CA.Fields("Occupation").value)
        Contact = IIf(IsDBNull(CA.Fields("EmergencyContact").value), "", CA.Fields("EmergencyContact").value)
        ContactPhone = IIf(IsDBNull(CA.Fields("ContactPhone").value), "", CA.Fields("ContactPhone").value)
        Referred = IIf(IsDBNull(CA.Fields("ReferredBy").value), "", CA.Fields("ReferredBy").value)
        DOB = CA.Fields("DOB").value
        Gender = CA.Fields("Gender").value
        Height = CA.Fields("Height").value
        ' Nothing here becomes Date's default 1/1/0001, the no-picture marker.
        Before = IIf(IsDBNull(CA.Fields("BeforePicDate").value), Nothing, CA.Fields("BeforePicDate").value)
        After = IIf(IsDBNull(CA.Fields("AfterPicDate").value), Nothing, CA.Fields("AfterPicDate").value)
        TrainerId = CA.Fields("Practitioner_Code").value
        TrainerName = CA.Fields("Practitioner_Name").value
        HeightUnitsCode = CA.Fields("HeightUnitsCode").value
        Status = CA.Fields("Status").value
        Since = CA.Fields("CreateDate").value
        Notes = IIf(IsDBNull(CA.Fields("Notes").value), "", CA.Fields("Notes").value)
        Country = IIf(IsDBNull(CA.Fields("Country").value), "", CA.Fields("Country").value)
        CategoryId1 = IIf(IsDBNull(CA.Fields("CategoryId1").value), -1, CA.Fields("CategoryId1").value)
        CategoryId2 = IIf(IsDBNull(CA.Fields("CategoryId2").value), -1, CA.Fields("CategoryId2").value)
        CategoryId3 = IIf(IsDBNull(CA.Fields("CategoryId3").value), -1, CA.Fields("CategoryId3").value)
        CategoryId4 = IIf(IsDBNull(CA.Fields("CategoryId4").value), -1, CA.Fields("CategoryId4").value)
        CategoryId5 = IIf(IsDBNull(CA.Fields("CategoryId5").value), -1, CA.Fields("CategoryId5").value)
        CategoryId6 = IIf(IsDBNull(CA.Fields("CategoryId6").value), -1, CA.Fields("CategoryId6").value)
        ExerciseNotes = IIf(IsDBNull(CA.Fields("ExerciseNotes").value), "", CA.Fields("ExerciseNotes").value)
        RMR = IIf(IsDBNull(CA.Fields("RMR").value), "", CA.Fields("RMR").value)
        RMRCalories = IIf(IsDBNull(CA.Fields("RMRCalories").value), 0, CA.Fields("RMRCalories").value)
        ' Calories copies RMRCalories. The macros are read only when it is positive: with
        ' RMRCalories 1800, Fat, Protein and Carbs come from the row; with 0 or null they keep the
        ' 0 set by Clear.
        Calories = RMRCalories
        If RMRCalories > 0 Then
            Fat = IIf(IsDBNull(CA.Fields("Fat").value), 0, CA.Fields("Fat").value)
            Protein = IIf(IsDBNull(CA.Fields("Protein").value), 0, CA.Fields("Protein").value)
            Carbs = IIf(IsDBNull(CA.Fields("Carbohydrates").value), 0, CA.Fields("Carbohydrates").value)
        End If

        ' Clear does not touch TargetWeightAmount, so this assignment is what replaces the
        ' previous client's value.
        TargetWeightAmount = IIf(IsDBNull(CA.Fields("TargetWeightAmount").value), 0, CA.Fields("TargetWeightAmount").value)

        CA.Close()

    End Sub

    ''' <summary>
    ''' Displays the fields as they stand without reloading, so GetClient normally runs first. The
    ''' list grids and the three photos are filled after the scalar controls.
    ''' </summary>
    Public Sub PopulateClientScreen(ByRef Fm As FmMain)
        Dim FS As System.IO.FileStream

        Fm.EnClientId.Text = ClientPTId
        Fm.EnClientName.Text = Name
        Fm.EnClientAddress1.Text = Address1
        Fm.EnClientAddress2.Text = Address2
        Fm.EnClientCity.Text = City
        Fm.EnClientState.Text = State
        Fm.EnClientZip.Text = Zip
        Fm.EnClientCountry.Text = Country
        Fm.EnClientOccupation.Text = Occupation
        Fm.EnClientContact.Text = Contact
        Fm.EnClientPhone.Text = ContactPhone
        Fm.EnClientReferred.Text = Referred
        Fm.CMClientDOB.Value = DOB
        ' Any Gender other than "M" selects the second entry.
        Fm.CmClientGender.SelectedIndex = IIf(Gender = "M", 0, 1)
        Fm.EnClientHeight.Text = CStr(Height)
        ' The 1/1/0001 marker is shown as DBNull so the date control appears empty.
        Fm.CmClientBefore.Value = IIf(Before = CDate("1/1/0001"), DBNull.Value, Before)
        Fm.CmClientAfter.Value = IIf(After = CDate("1/1/0001"), DBNull.Value, After)
        ' DsMeasure is walked to the row whose Code equals HeightUnitsCode; if none matches, it
        ' wraps back to the first row.
        If Fm.CmClientHeight.Items.Count > 0 Then

            DsMeasure.MoveFirst()
            Do While DsMeasure.Fields("Code").value <> HeightUnitsCode
                DsMeasure.MoveNext()
                If DsMeasure.EOF Then
                    DsMeasure.MoveFirst()
                    Exit Do
                End If
            Loop

            ' This scan has no upper bound, so the combo must contain the Description of whichever
            ' DsMeasure row was reached.
            Dim I As Integer = 0
            Do While Fm.CmClientHeight.Items(I) <> DsMeasure.Fields("Description").value
                I += 1
            Loop
            Fm.CmClientHeight.SelectedIndex = I


        End If
        If Status = "A" Then
            Fm.RBClientActive.Checked = True
        Else
            Fm.RBClientInactive.Checked = True
        End If
        Fm.CmClientSince.Value = Since

        Fm.EnClientNotes.Text = Notes

        PopulateClientPhone(Fm)
        PopulateClientEmail(Fm)
        PopulateClientDoctor(Fm)


        ' Dir$ returns "" for a missing file. Photos are named by kind and ClientId, so client
        ' 42's face photo is PicPath & "Face42.jpg".
        If Dir$(PicPath & "Face" & ClientId & ".jpg") <> "" Then

            FS = New System.IO.FileStream(PicPath & "Face" & ClientId & ".jpg", System.IO.FileMode.Open, System.IO.FileAccess.Read)

            ' GDI+ needs a stream-loaded Image's stream to stay open; copying it into a new Bitmap
            ' lets both the Image and the FileStream be released.
            Using Img As Drawing.Image = Drawing.Image.FromStream(FS)
                Fm.ImFace.Image = New Drawing.Bitmap(Img)
            End Using
            FS.Close()
        Else

            Fm.ImFace.Image = Nothing

        End If

        If Dir$(PicPath & "Before" & ClientId & ".jpg") <> "" Then

            FS = New System.IO.FileStream(PicPath & "Before" & ClientId & ".jpg", System.IO.FileMode.Open, System.IO.FileAccess.Read)


            Using Img As Drawing.Image = Drawing.Image.FromStream(FS)
                Fm.ImBefore.Image = New Drawing.Bitmap(Img)
            End Using

            FS.Close()
        Else

            Fm.ImBefore.Image = Nothing

        End If

        If Dir$(PicPath & "After" & ClientId & ".jpg") <> "" Then

            FS = New System.IO.FileStream(PicPath & "After" & ClientId & ".jpg", System.IO.FileMode.Open, System.IO.FileAccess.Read)

            Using Img As Drawing.Image = Drawing.Image.FromStream(FS)
                Fm.ImAfter.Image = New Drawing.Bitmap(Img)
            End Using
            FS.Close()
        Else

            Fm.ImAfter.Image = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Adds the columns on the first call and afterwards empties the rows, so repeated calls never
    ''' duplicate columns. The rows are refilled with this client's 'P' entries from ClientLists.
    ''' </summary>
    Public Sub PopulateClientPhone(ByRef Fm As FmMain)
        Dim Sql As String
        Dim CA As New CADORecordset
        Dim Row As DataRow

        If GRClientPhoneGridData.Columns.Count = 0 Then
            ' Columns added by name alone are String columns, so database values are stored as
            ' text.
            GRClientPhoneGridData.Columns.Add("Value1")
            GRClientPhoneGridData.Columns.Add("Value2")
            GRClientPhoneGridData.Columns.Add("ListId")
            GRClientPhoneGridData.Columns.Add("ClientId")

        Else
            GRClientPhoneGridData.Clear()
        End If

        Sql = "Select Value1, Value2, ListId, ClientId from ClientLists where ListType = 'P' and ClientId = " & ClientId
        CA.Open(Sql, DB)
        Do While Not CA.EOF
            Row = GRClientPhoneGridData.NewRow
            Row.Item("Value1") = CA.Fields("Value1").value
            Row.Item("Value2") = CA.Fields("Value2").value
            Row.Item("ListId") = CA.Fields("ListId").value
            Row.Item("ClientId") = CA.Fields("ClientId").value
            GRClientPhoneGridData.Rows.Add(Row)
            CA.MoveNext()
        Loop
        CA.Close()

        Fm.GRClientPhone.SetDataBinding(GRClientPhoneGridData, "", True)


    End Sub
    ''' <summary>
    ''' Same pattern as the phone grid, for ListType 'E'; the result is bound to GRClientEmail.
    ''' </summary>
    Public Sub PopulateClientEmail(ByRef Fm As FmMain)

        Dim Sql As String
        Dim CA As New CADORecordset
        Dim Row As DataRow

        If GRClientEmailGridData.Columns.Count = 0 Then

            GRClientEmailGridData.Columns.Add("Value1")
            GRClientEmailGridData.Columns.Add("Value2")
            GRClientEmailGridData.Columns.Add("ListId")
            GRClientEmailGridData.Columns.Add("ClientId")
        Else
            GRClientEmailGridData.Rows.Clear()
        End If

        Sql = "Select Value1, Value2, ListId, ClientId from ClientLists where ListType = 'E' and ClientId = " & ClientId
        CA.Open(Sql, DB)
        Do While Not CA.EOF
            Row = GRClientEmailGridData.NewRow
            Row.Item("Value1") = CA.Fields("Value1").value
            Row.Item("Value2") = CA.Fields("Value2").value
            Row.Item("ListId") = CA.Fields("ListId").value
            Row.Item("ClientId") = CA.Fields("ClientId").value
            GRClientEmailGridData.Rows.Add(Row)
            CA.MoveNext()
        Loop
        CA.Close()

        Fm.GRClientEmail.SetDataBinding(GRClientEmailGridData, "", False)


    End Sub

    ''' <summary>
    ''' Same pattern for ListType 'D', with an extra Value3 column carried into the doctors grid.
    ''' </summary>
    Public Sub PopulateClientDoctor(ByRef Fm As FmMain)

        Dim Sql As String
        Dim CA As New CADORecordset
        Dim Row As DataRow

        If GRClientDoctorGridData.Columns.Count = 0 Then
            GRClientDoctorGridData.Columns.Add("Value1")
            GRClientDoctorGridData.Columns.Add("Value2")
            GRClientDoctorGridData.Columns.Add("Value3")
            GRClientDoctorGridData.Columns.Add("ListId")
            GRClientDoctorGridData.Columns.Add("ClientId")

        Else
            GRClientDoctorGridData.Rows.Clear()
        End If

        Sql = "Select Value1, Value2, Value3, ListId, ClientId from ClientLists where ListType = 'D' and "
        Sql &= "ClientId = " & ClientId
        CA.Open(Sql, DB)
        Do While Not CA.EOF
            Row = GRClientDoctorGridData.NewRow
            Row.Item("Value1") = CA.Fields("Value1").value
            Row.Item("Value2") = CA.Fields("Value2").value
            Row.Item("Value3") = CA.Fields("Value3").value
            Row.Item("ListId") = CA.Fields("ListId").value
            Row.Item("ClientId") = CA.Fields("ClientId").value
            GRClientDoctorGridData.Rows.Add(Row)
            CA.MoveNext()
        Loop
        CA.Close()

        Fm.GRClientDoctors.SetDataBinding(GRClientDoctorGridData, "", False)


    End Sub

    ''' <summary>
    ''' Called only by Save, before validation; copies control values into the fields without
    ''' checking them.
    ''' </summary>
    Private Sub GetFromForm(ByRef Fm As FmMain)
        Dim RowView As DataRowView
        Dim CA As New CADORecordset
        Dim Sql As String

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
        ' An empty date control becomes Nothing, i.e. 1/1/0001, which Save rejects.
        DOB = IIf(IsDBNull(Fm.CMClientDOB.Value), Nothing, Fm.CMClientDOB.Value)
        Gender = IIf(Fm.CmClientGender.SelectedIndex = 0, "M", "F")
        ' Text that is not numeric becomes NaN, whose text form "NaN" is what Save's IsNumber
        ' check receives.
        If IsNumeric(Fm.EnClientHeight.Text) Then
            Height = Fm.EnClientHeight.Text
        Else
            Height = Double.NaN
        End If
        Before = IIf(IsDBNull(Fm.CmClientBefore.Value), Nothing, Fm.CmClientBefore.Value)
        After = IIf(IsDBNull(Fm.CmClientAfter.Value), Nothing, Fm.CmClientAfter.Value)
        ' Maps the selected unit description back to its code in ListCode list 1, doubling
        ' apostrophes in the description. A selected item and a matching row are required, because
        ' field 0 is read without an EOF test.
        Sql = "Select Code from ListCode where ListCode = 1 and Description = '"
        Sql &= Replace(Fm.CmClientHeight.SelectedItem.ToString, "'", "''") & "'"
        CA.Open(Sql, DB)
        HeightUnitsCode = CA.Fields(0).Value
        CA.Close()
        Status = IIf(Fm.RBClientActive.Checked, "A", "I")
        Since = IIf(IsDBNull(Fm.CmClientSince.Value), Nothing, Fm.CmClientSince.Value)
        Notes = Fm.EnClientNotes.Text

        ' Each category combo's SelectedItem is expected to be a DataRowView with a Code column;
        ' an empty selection fails here.
        RowView = Fm.CmCategory1.SelectedItem
        CategoryId1 = CShort(RowView("Code").ToString)

        RowView = Fm.CmCategory2.SelectedItem
        CategoryId2 = CShort(RowView("Code").ToString)

        RowView = Fm.CmCategory3.SelectedItem
        CategoryId3 = CShort(RowView("Code").ToString)

        RowView = Fm.CmCategory4.SelectedItem
        CategoryId4 = CShort(RowView("Code").ToString)

        RowView = Fm.CmCategory5.SelectedItem
        CategoryId5 = CShort(RowView("Code").ToString)

        RowView = Fm.CmCategory6.SelectedItem
        CategoryId6 = CShort(RowView("Code").ToString)
    End Sub

    ''' <summary>
    ''' Order matters: the form is read, the text fields go through DeQuote, the checks stop at the
    ''' first failure with a message and False, and only then does the UPDATE run. An UPDATE that
    ''' matches no row, as with ClientId -1, still returns True.
    ''' </summary>
    Public Function Save(ByRef Fm As FmMain) As Boolean
        Dim Sql As String

        GetFromForm(Fm)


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

        If Not IsNumber(CStr(Height)) Then
            MsgBox("A valid height must be specified.", , Security.Title)
            Return False
        End If

        ' The range applies only to unit code 2: a height of 70 passes and 8 fails. Other units
        ' get no range check.
        If HeightUnitsCode = 2 And (Height < 12 Or Height > 120) Then
            MsgBox("A valid height must be specified.", , Security.Title)
            Return False
        End If

        ' 1/1/0001 is what GetFromForm produces from an empty date control.
        If Since = CDate("1/1/0001") Then
            MsgBox("A valid customer since date must be specified.", , Security.Title)
            Return False
        End If

        If DOB = CDate("1/1/0001") Then
            MsgBox("A valid date of birth must be specified.", , Security.Title)
            Return False
        End If

        If Len(ClientPTId) = 0 Then
            MsgBox("A valid client id must be entered.", , Security.Title)
            Return False
        End If

        If Len(Name) = 0 Then
            MsgBox("A valid name must be specified.", , Security.Title)
            Return False
        End If

        Sql = "Update Client Set ClientPTId = '" & ClientPTId & "', Name = '" & Name

        Sql &= "', Address1 = '" & Address1 & "', Address2 = '" & Address2 & "', City = '" & City
        Sql &= "', State = '" & State & "', Zip = '" & Zip & "', Occupation = '"


        Sql &= Occupation & "', BeforePicDate = "

        ' The escaped # and / give a #MM/dd/yyyy# literal with literal slashes whatever the
        ' culture; the no-date marker is written as null.
        Sql &= IIf(Before = CDate("1/1/0001"), "null", Format$(Before, "\#MM\/dd\/yyyy\#"))
        Sql &= ", AfterPicDate = "
        Sql &= IIf(After = CDate("1/1/0001"), "null", Format$(After, "\#MM\/dd\/yyyy\#"))
        Sql &= ", EmergencyContact = '" & Contact & "', ContactPhone = '"
        Sql &= ContactPhone & "', ReferredBy = '" & Referred & "', DOB = "
        Sql &= Format$(DOB, "\#MM\/dd\/yyyy\#")
        ' Str$ always uses a period as the decimal point and puts a leading space before positive
        ' numbers, so 170.5 becomes " 170.5".
        Sql &= ", Gender = '" & Gender & "', Height = " & Str$(Height) & ", HeightUnitsCode = " & HeightUnitsCode
        Sql &= ", Status = '" & Status & "', CreateDate = "
        Sql &= Format$(Since, "\#MM\/dd\/yyyy\#")
        Sql &= ", Notes = '" & Notes & "', "
        Sql &= "Country = '" & Country & "', "
        Sql &= "CategoryId1 = " & CategoryId1.ToString & ", CategoryId2 = " & CategoryId2.ToString
        Sql &= ", CategoryId3 = " & CategoryId3.ToString & ", CategoryId4 = " & CategoryId4.ToString
        Sql &= ", CategoryId5 = " & CategoryId5.ToString & ", CategoryId6 = " & CategoryId6.ToString
        ' ExerciseNotes is not in the DeQuote group above; its apostrophes are doubled here
        ' instead.
        Sql &= ", ExerciseNotes = '" & Replace(ExerciseNotes, "'", "''") & "' "

        ' RMR, RMRCalories, TargetWeightAmount and the macro fields are not written by this
        ' statement.
        Sql &= " Where ClientId = " & ClientId

        DC.Execute(Sql)


        Return True

    End Function

    ''' <summary>
    ''' Writes only the ExerciseNotes column of the client ClientId names, with apostrophes doubled,
    ''' and returns True in every case.
    ''' </summary>
    Public Function SaveExerciseNotes() As Boolean

        DC.Execute("Update Client Set ExerciseNotes = '" & Replace(ExerciseNotes, "'", "''") & "' where ClientId = " & ClientId.ToString)
        Return True

    End Function

    ''' <summary>
    ''' Treats the 'P' entry with the smallest ListId as the primary phone; returns "" when the
    ''' client has none.
    ''' </summary>
    Public Function GetClientPhone() As String
        Dim CA As New CADORecordset
        Dim Sql As String

        Sql = "Select Value1 from ClientLists where ListType = 'P' and ClientId = "
        Sql &= ClientId & " and ListId = (Select Min(ListId) from ClientLists where "
        Sql &= "ListType = 'P' and ClientId = " & ClientId & ")"

        CA.Open(Sql, DB)

        If CA.EOF Then
            GetClientPhone = ""
        Else
            GetClientPhone = CA.Fields(0).Value
        End If

        CA.Close()

    End Function

    ''' <summary>
    ''' Appends the unit description from ListCode list 1 for language 0: height 70 with description
    ''' D gives "70 D". Without a matching row it returns just "70".
    ''' </summary>
    Public Function GetHeight() As String
        Dim CA As New CADORecordset
        Dim Sql As String

        GetHeight = Height.ToString

        Sql = "Select Description from ListCode where ListCode = 1 and LanguageCode = 0 and "
        Sql &= "Code = " & HeightUnitsCode.ToString

        CA.Open(Sql, DB)
        If CA.EOF = False Then
            GetHeight = GetHeight + (" " & CA.Fields(0).Value)
        End If

        CA.Close()

    End Function

    ''' <summary>
    ''' Same lookup as GetHeight without the number; returns "" when no row matches.
    ''' </summary>
    Public Function GetHeightUnits() As String
        Dim CA As New CADORecordset
        Dim Sql As String

        Sql = "Select Description from ListCode where ListCode = 1 and LanguageCode = 0 and "
        Sql &= "Code = " & HeightUnitsCode.ToString

        CA.Open(Sql, DB)
        If CA.EOF = False Then
            GetHeightUnits = CA.Fields(0).Value
        Else
            GetHeightUnits = ""
        End If

        CA.Close()

    End Function

    ''' <summary>
    ''' Any value other than "M", including "", reads as "Female".
    ''' </summary>
    Public Function GetGender() As String
        If Gender = "M" Then
            GetGender = "Male"
        Else
            GetGender = "Female"
        End If
    End Function

    ''' <summary>
    ''' Subtracts the years, then takes one off if this year's birthday has not come yet. A 29
    ''' February birth date gives the lower age on 28 February of a non-leap year, because month 2
    ''' matches and day 29 &gt; 28.
    ''' </summary>
    Public Function GetAge() As String

        Dim Age As Integer

        Age = Today.Year - DOB.Year

        If DOB.Month > Today.Month _
            OrElse (DOB.Month = Today.Month AndAlso DOB.Day > Today.Day) Then
            Age = Age - 1
        End If

        GetAge = Age.ToString + " years"

    End Function

    ''' <summary>
    ''' Like GetClientPhone for ListType 'E': returns the Value1 with the smallest ListId, or "".
    ''' </summary>
    Public Function GetEmail() As String
        Dim CA As New CADORecordset
        Dim Sql As String

        Sql = "Select Value1 from ClientLists where ListType = 'E' and ClientId = "
        Sql &= ClientId & " and ListId = (Select Min(ListId) from ClientLists where "
        Sql &= "ListType = 'E' and ClientId = " & ClientId & ")"

        CA.Open(Sql, DB)

        If CA.EOF Then
            GetEmail = ""
        Else
            GetEmail = CA.Fields(0).Value
        End If

        CA.Close()

    End Function

    ''' <summary>
    ''' Looks up the code in ListCode list 37 with no language filter; returns "" when no row
    ''' matches, which covers the -1 that GetClient assigns for a null category.
    ''' </summary>
    Public Function GetCategory(ByVal Cat As Short) As String


        Dim CA As New CADORecordset
        Dim Sql As String

        Sql = "Select Code, Description, ListOrder from ListCode where ListCode = 37 "
        Sql &= " and Code = " & Cat.ToString

        CA.Open(Sql, DB)

        If CA.EOF Then
            GetCategory = ""
        Else
            GetCategory = CA.Fields("Description").value
        End If

        CA.Close()


    End Function

    ''' <summary>
    ''' Joins the non-empty descriptions of the six categories with ", ", repeating any duplicates,
    ''' and returns "None Assigned" when all six are empty. It makes six separate queries.
    ''' </summary>
    Public Function GetCategoriesText() As String
        Dim s As String = ""
        Dim r As String

        r = GetCategory(CategoryId1)
        If r <> "" Then s &= r & ", "

        r = GetCategory(CategoryId2)
        If r <> "" Then s &= r & ", "

        r = GetCategory(CategoryId3)
        If r <> "" Then s &= r & ", "

        r = GetCategory(CategoryId4)
        If r <> "" Then s &= r & ", "

        r = GetCategory(CategoryId5)
        If r <> "" Then s &= r & ", "

        r = GetCategory(CategoryId6)
        If r <> "" Then s &= r & ", "

        If s = "" Then
            s = "None Assigned"
        Else
            ' Drops the trailing ", ": "A, B, " becomes "A, B".
            s = s.Substring(0, s.Length - 2)
        End If

        Return s

    End Function

End Class
