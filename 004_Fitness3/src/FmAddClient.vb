Option Strict Off
Option Explicit On
Imports Infragistics.Win
Friend Class FmAddClient
	Inherits System.Windows.Forms.Form
	'***********************************************************
	'Purpose:   Add New Client Input Form
	'Input:     Client Name, Client Id, Gender, Date of Birth,
	'           Height, Height Units
    '
	'Processing:Verify all data entered
	'           Check that Client Id does not exist
	'Output:    New Client is added to Client Table
	'
    'Details:   Call Common for formating Client Name,
    '           Id, etc.name.
    '           Change Feet entry to inches.
    '***********************************************************
    Dim Changed As Boolean

    ''' <summary>
    ''' Each field's TextChanged handler sets Changed, the form's unsaved-edits flag.
    ''' FmAddClient_FormClosing reads it, and the Load and OK paths reset it.
    ''' </summary>
    Private Sub CMGender_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMGender.TextChanged
        Changed = True
    End Sub
    Private Sub CMUnits_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmUnits.TextChanged
        Changed = True
    End Sub
    Private Sub EnClientId_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnClientId.TextChanged
        Changed = True
    End Sub
    Private Sub EnClientName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnClientName.TextChanged
        Changed = True
    End Sub
    Private Sub EnDOB_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnDOB.TextChanged
        Changed = True
    End Sub
    Private Sub EnHeight_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnHeight.TextChanged
        Changed = True
    End Sub
    ''' <summary>
    ''' When focus leaves the height box, its text is replaced by the result of FeetToInches.
    ''' ValidScreen and the insert then work on that replaced text, not on what was typed.
    ''' </summary>
    Private Sub EnHeight_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnHeight.Leave
        EnHeight.Text = FeetToInches(EnHeight.Text)
    End Sub
    Private Sub FmAddClient_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Only measure rows whose LanguageCode matches the current user's language are listed, in
        ' recordset order. PBOk_Click later finds the chosen unit's code by matching its
        ' Description against this same recordset.
        DsMeasure.MoveFirst()
        Do While Not DsMeasure.EOF
            If DsMeasure.Fields("LanguageCode").Value = Security.LanguageCode Then CmUnits.Items.Add(DsMeasure.Fields("Description").Value)
            DsMeasure.MoveNext()
        Loop
        'Metric or US
        If GetReg("Metric", "False") = "True" Then
            ' Index 0 is chosen when the Metric setting is "True", otherwise index 1. ValidScreen
            ' applies the 12 to 120 height range only when index 1 is selected.
            CmUnits.SelectedIndex = 0
        Else
            CmUnits.SelectedIndex = 1
        End If
        ' Setting SelectedIndex above fires CMUnits_TextChanged, so the flag is cleared here.
        ' Without this, closing an untouched form would still ask for confirmation.
        Changed = False

    End Sub

    Private Sub FmAddClient_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The prompt appears only after an edit. Answering No cancels the close, and Yes lets it
        ' proceed.
        If Changed Then
            Select Case MsgBox("Are you sure you want to exit without adding a new Client?", MsgBoxStyle.YesNo, Security.Title)
                Case MsgBoxResult.No
                    eventArgs.Cancel = True
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Suggests a Client Id: the largest numeric ClientId plus one, or 1 when the table is empty.
    ''' The value is then raised until no client has a ClientPTId equal to it as text. For example,
    ''' a maximum of 41 gives 42, and if '42' is taken, 43.
    ''' </summary>
    Private Sub PBAuto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAuto.Click
        Dim RsClientId As New CADORecordset
        Dim Val As Short
        Dim Strsql As String

        Strsql = "Select Max(ClientId) from Client"
        RsClientId.Open(Strsql, DB)
        If IsDBNull(RsClientId.Fields(0).Value) Then
            Val = 1
        Else
            Val = RsClientId.Fields(0).Value + 1
        End If

        Do

            Strsql = "Select Name from Client where ClientPTId = '" & Val & "'"
            RsClientId.Open(Strsql, DB)
            If RsClientId.RecordCount <> 0 Then
                Val = Val + 1
            End If
        Loop Until RsClientId.RecordCount = 0

        RsClientId.Close()

        ' Only the Client Id box is filled in. Nothing is saved until OK passes ValidScreen.
        EnClientId.Text = Trim(CStr(Val))

    End Sub
    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub
    Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
        AppHelp(CType(Me, System.Windows.Forms.Form), "AddClient.htm", "B")
    End Sub

    ''' <summary>
    ''' The internal ClientId is computed separately as the largest ClientId plus one, while the
    ''' Client Id the user typed is stored as ClientPTId.
    ''' </summary>
    Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
        Dim RsClientId As New CADORecordset
        Dim Val As Short
        Dim Strsql As String

        If Not ValidScreen() Then Exit Sub
        'Add Client Table Entry

        Strsql = "Select Max(ClientId) from Client"
        RsClientId.Open(Strsql, DB)
        If IsDBNull(RsClientId.Fields(0).Value) Then
            Val = 1
        Else
            Val = RsClientId.Fields(0).Value + 1
        End If
        RsClientId.Close()

        Strsql = "Insert into Client (ClientId, ClientPTId, Name, Gender, DOB, Height, "
        Strsql = Strsql & "HeightUnitsCode, Status, CreateDate, Practitioner_Code, TargetWeightDate, "
        Strsql = Strsql & "ActivityLevelCode, Fat, Carbohydrates, Protein) Values ("
        Strsql = Strsql & Val & ", '" & Trim(EnClientId.Text)
        ' Any gender text other than "Male" is stored as "F". The height text is placed unquoted,
        ' so it goes in as a number.
        Strsql = Strsql & "', '" & Trim(EnClientName.Text) & "', '" & IIf(CMGender.Text = "Male", "M", "F")
        Strsql = Strsql & "', '" & Trim(EnDOB.Text) & "', " & EnHeight.Text & ", "
        DsMeasure.MoveFirst()
        ' Walks the measure rows until the Description equals the selected unit. The combo was
        ' filled from this recordset, so a selected item has a matching row.
        Do While DsMeasure.Fields("Description").Value <> CmUnits.SelectedItem
            DsMeasure.MoveNext()
        Loop
        ' The creation time is written in invariant MM/dd/yyyy HH:mm:ss form, so the text does not
        ' depend on the user's culture.
        Strsql = Strsql & DsMeasure.Fields("Code").Value & ", 'A','" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "', "
        ' New clients get status 'A', a target weight date of 1/1/1900, activity 'S' and nutrient
        ' split 25/55/20, which totals 100.
        Strsql = Strsql & Security.PractitionerCode & ", #1/1/1900#, 'S', 25, 55, 20)"
        DC.Execute(Strsql)

        ' After the insert, the main form is pointed at the new client by its internal ClientId.
        ' Changed is cleared before Me.Close so the exit prompt is skipped.
        Audit.Add(Val, "Client Id: " & Trim(EnClientId.Text) & " has been created")
        FMain.NoClient = False
        FMain.Client = New CClient(CLng(Val))
        FMain.Changed = False
        Audit.Add(Val.ToString, "Added " & (EnClientName.Text))
        Changed = False
        Me.Close()

    End Sub
    ''' <summary>
    ''' Returns False at the first failed check, after showing a message and focusing the offending
    ''' field. True is returned only when every check passes.
    ''' </summary>
    Public Function ValidScreen() As Boolean
        Dim Rs As New CADORecordset
        Dim StrSql As String
        ValidScreen = False

        ' The four text fields are DeQuoted and written back, so the checks and the insert in
        ' PBOk_Click use the DeQuoted text.
        EnClientName.Text = DeQuote(EnClientName.Text, False)
        EnClientId.Text = DeQuote(EnClientId.Text, False)
        EnDOB.Text = DeQuote(EnDOB.Text, False)
        EnHeight.Text = DeQuote(EnHeight.Text, False)

        If Len(Trim(EnClientName.Text)) < 1 Then
            MsgBox("Client Name is required.", MsgBoxStyle.OkOnly, Security.Title)
            EnClientName.Focus()
            Exit Function
        End If

        If Len(Trim(EnClientId.Text)) < 1 Then
            MsgBox("Client Id is required.", MsgBoxStyle.OkOnly, Security.Title)
            EnClientId.Focus()
            Exit Function
        End If

        ' Rejects a Client Id already stored as some client's ClientPTId. The recordset is closed
        ' on both paths.
        StrSql = "Select ClientPTId from Client where ClientPTId='" & Trim(EnClientId.Text) & "'"
        Rs.Open(StrSql, DB)
        If Rs.RecordCount > 0 Then
            MsgBox("This Client Id already exists. Delete the Client with this Id or select a new Id.", MsgBoxStyle.OkOnly, Security.Title)
            EnClientId.Focus()
            Rs.Close()
            Exit Function
        End If
        Rs.Close()

        If Len(Trim(EnDOB.Text)) < 1 Then
            MsgBox("Date of Birth is required.", MsgBoxStyle.OkOnly, Security.Title)
            EnDOB.Focus()
            Exit Function
        End If
        If Len(Trim(EnHeight.Text)) < 1 Then
            MsgBox("Height is required. (i.e. 5'6"" or 66 inches)", MsgBoxStyle.OkOnly, Security.Title)
            EnHeight.Focus()
            Exit Function
        End If
        ' Numeric is checked before the range comparison below, which compares the text with
        ' numbers.
        If Not IsNumber(EnHeight.Text) Then
            MsgBox("Height must be numeric.", MsgBoxStyle.OkOnly, Security.Title)
            EnHeight.Focus()
            Exit Function
        End If
        ' With units index 1, the height must lie from 12 to 120. For example, 66 passes and 5
        ' fails. Other units need only be numeric.
        If CmUnits.SelectedIndex = 1 And (EnHeight.Text < 12 Or EnHeight.Text > 120) Then
            MsgBox("A valid height must be entered.", MsgBoxStyle.OkOnly, Security.Title)
            EnHeight.Focus()
            Exit Function
        End If
        ' Gender is checked by selection index, so typed text that was not picked from the list
        ' counts as no selection.
        If CMGender.SelectedIndex = -1 Then
            MsgBox("Gender must be selected.", MsgBoxStyle.OkOnly, Security.Title)
            CMGender.Focus()
            Exit Function
        End If
        ValidScreen = True

    End Function

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
 
    End Sub

    ''' <summary>
    ''' A rejected date shows a message and then tries to clear the value. Any exception raised
    ''' while clearing is ignored, leaving the entry as it was.
    ''' </summary>
    Private Sub EnDOB_ValidationError(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinSchedule.DateValidationErrorEventArgs) Handles EnDOB.ValidationError
        MsgBox("Invalid Date", vbOKOnly, Security.Title)
        Try
            EnDOB.Value = ""
        Catch
        End Try
    End Sub
End Class
