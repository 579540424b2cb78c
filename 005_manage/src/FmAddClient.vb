''' <summary>
''' A modal form for adding one client record. Load fills the units list from ListCode rows and the
''' trainer combo, and edit handlers raise the Changed flag that Closing checks before letting the
''' form close unsaved. PBAuto suggests a free client id for the text box. PBOk runs ValidScreen,
''' builds a numeric ClientId from the Client and Purchases tables, and inserts the row with fixed
''' diet defaults. It then audits the add, exposes the new number through the public ClientId field,
''' removes stale photo files and closes.
''' </summary>
Public Class FmAddClient

    ''' <summary>
    ''' Set by the edit handlers. Cleared at the end of Load and after a successful insert, so
    ''' Closing only prompts about real user edits.
    ''' </summary>
    Private Changed As Boolean
    ''' <summary>
    ''' Stays open for the form's lifetime. PBOk rewinds it to map the chosen unit description back
    ''' to its Code.
    ''' </summary>
    Private DsMeasure As New CADORecordset
    ''' <summary>
    ''' Stays -1 unless PBOk inserts a row, so a caller can tell after closing whether a client was
    ''' added.
    ''' </summary>
    Public ClientId As Long = -1
    Private Sub FmAddClient_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Sql As String

        Sql = "Select Code, Description, LanguageCode, SubList, Conversion " & _
        "from ListCode where ListCode = 1"
        DsMeasure.Open((Sql), DB)
        Do While DsMeasure.EOF = False
            ' Only LanguageCode 0 descriptions are listed, but rows for every language stay in
            ' DsMeasure.
            If DsMeasure.Fields("LanguageCode").value = 0 Then
                CmUnits.Items.Add(DsMeasure.Fields("Description").value)
            End If
            DsMeasure.MoveNext()
        Loop
        CmUnits.SelectedIndex = 1
        CmDOB.Value = Nothing
        Staffs.PopulateCombo(CmClientTrainer, False, True)
        ' Setting SelectedIndex above fires CmUnits_SelectedIndexChanged, so the flag is reset
        ' here.
        Changed = False
    End Sub

    Private Sub EnName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnName.TextChanged
        Changed = True
    End Sub

    Private Sub EnClientId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnClientId.TextChanged
        Changed = True
    End Sub

    Private Sub CmDOB_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Changed = True
    End Sub

    Private Sub CmGender_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmGender.SelectedIndexChanged
        Changed = True
    End Sub

    Private Sub EnHeight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnHeight.TextChanged
        Changed = True
    End Sub

    Private Sub CmUnits_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmUnits.SelectedIndexChanged
        Changed = True
    End Sub

    Private Sub FmAddClient_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Changed = True Then
            ' MsgBox returns 7 when No is pressed, and the close is then cancelled.
            If MsgBox("Are you sure you want to exit without adding a new Client?", _
            MsgBoxStyle.YesNo, Security.Title) = 7 Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts one past the highest numeric ClientId, or at 1 on an empty table. It then counts
    ''' upward until no client has that text as ClientPTId. Example: max ClientId 41, with rows for
    ''' '42' and '43', gives 44.
    ''' </summary>
    Private Sub PBAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAuto.Click
        Dim Ds = New CADORecordset
        Dim Sql As String
        Dim ClientPTId As Integer

        Sql = "Select Max(ClientId) from Client"
        Ds.Open((Sql), DB)
        If IsDBNull(Ds.Fields(0).Value) Then
            ClientPTId = 1
        Else
            ClientPTId = Ds.Fields(0).Value + 1
        End If
        Ds.Close()
        Do
            'New ClientPTIds are assigned to clients added in the elite Package, but...
            'they aren't placed in the Clients.ClientId field until they get into this 
            'program and complete their profile with the trainer. This may also occur with
            'clients that have paid online, but haven't registered with the trainer.
            'For the time being, the trainer will have to add both elite and paypal clients
            'manually.
            Sql = "Select Name from Client where ClientPTId = '" & ClientPTId & "'"
            Ds.Open((Sql), DB)
            ' A nonzero RecordCount counts as True here and in the loop condition.
            If Ds.RecordCount Then
                ClientPTId = ClientPTId + 1
            End If
        Loop While Ds.RecordCount
        Ds.Close()

        EnClientId.Text = Trim(ClientPTId)
        CmDOB.Focus()
    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The numeric id is one past the larger of the Client and Purchases maxima. Example: Client
    ''' max 10 and Purchases max 12 give 13, while Purchases max 8 keeps 11.
    ''' </summary>
    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        Dim Ds As New CADORecordset
        Dim Sql As String
        Dim ClientPTId As Integer
        If Not ValidScreen() Then Exit Sub
        Sql = "Select Max(ClientId) from Client"
        Ds.Open((Sql), DB)
        If IsDBNull(Ds.Fields(0).Value) Then
            ClientPTId = 1
        Else
            ClientPTId = Ds.Fields(0).Value + 1
        End If
        Ds.Close()
        Sql = "Select Max(ClientId) from Purchases"
        Ds.Open((Sql), DB)
        If Not IsDBNull(Ds.Fields(0).Value) Then
            If Ds.Fields(0).Value >= ClientPTId Then
                ClientPTId = Ds.Fields(0).Value + 1
            End If
        End If
        Ds.Close()
        Sql = "Insert into Client (ClientId, ClientPTId, Name, Gender, DOB, Height, "
        Sql = Sql & "HeightUnitsCode, Status, CreateDate, Practitioner_Code, TargetWeightDate, "
        Sql = Sql & "ActivityLevelCode, Fat, Carbohydrates, Protein) Values ("
        ' The computed number goes into the ClientId column, while the text box value fills
        ' ClientPTId.
        Sql = Sql & ClientPTId & ", '" & Trim(EnClientId.Text)
        Sql = Sql & "', '" & Trim(EnName.Text) & "', '"
        ' Any selection other than "Male" is stored as F.
        Sql = Sql & IIf(CmGender.SelectedItem = "Male", "M", "F")
        Sql = Sql & "', '" & Trim(CmDOB.Text) & "', " & EnHeight.Text & ", "
        ' Scans from the first row to the first row whose Description equals the selected unit,
        ' across all language codes.
        DsMeasure.MoveFirst()
        Do While DsMeasure.Fields("Description").value <> CmUnits.SelectedItem
            DsMeasure.MoveNext()
        Loop
        ' Formatting with InvariantCulture keeps the date literal in the same month/day order
        ' whatever the machine's regional settings are.
        Sql = Sql & DsMeasure.Fields("Code").value & ", 'A','" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "', "
        Sql = Sql & CmClientTrainer.SelectedItem.Id.ToString()
        ' Fixed starting values. The three macro percentages 25, 55 and 20 add up to 100.
        Sql = Sql & ", #1/1/1900#, 'S', 25, 55, 20)"
        DC.Execute((Sql))
        Audit.Add("Client Id: " & Trim(EnClientId.Text) & " has been created")
        ClientId = ClientPTId
        Me.Changed = False

        ' Removes any photos already named with the new number so they are not shown for this
        ' client. A missing file throws, and the error is swallowed.
        Try : Kill(PicPath & "Face" & ClientPTId.ToString & ".jpg") : Catch ex As Exception : End Try
        Try : Kill(PicPath & "Before" & ClientPTId.ToString & ".jpg") : Catch ex As Exception : End Try
        Try : Kill(PicPath & "After" & ClientPTId.ToString & ".jpg") : Catch ex As Exception : End Try
        Me.Close()

    End Sub

    ''' <summary>
    ''' Cleans the fields with DeQuote and writes the results back, so PBOk inserts the cleaned
    ''' text. Checks run in order and stop at the first failure, with a message and focus on that
    ''' control. Returns True only when every check passes.
    ''' </summary>
    Public Function ValidScreen() As Boolean
        Dim Ds As New CADORecordset
        Dim Sql As String
        ValidScreen = False
        EnName.Text = DeQuote(EnName.Text, False)
        EnClientId.Text = DeQuote(EnClientId.Text, False)
        If Not IsDate(CmDOB.Value) Then
            MsgBox("A valid birth date is required.", , Security.Title)
            CmDOB.Focus()
            Exit Function
        End If
        CmDOB.Text = DeQuote(CmDOB.Text, False)
        EnHeight.Text = DeQuote(EnHeight.Text, False)
        If Len(Trim(EnName.Text)) < 1 Then
            MsgBox("Client Name is required.", , Security.Title)
            EnName.Focus()
            Exit Function
        End If
        If Len(Trim(EnClientId.Text)) < 1 Then
            MsgBox("Client Id is required.", , Security.Title)
            EnClientId.Focus()
            Exit Function
        End If
        ' Refuses a ClientPTId already present in Client, the same test PBAuto uses when probing.
        Sql = "Select ClientPTId from Client where ClientPTId='" & Trim(EnClientId.Text) & "'"
        Ds.Open((Sql), DB)
        If Ds.RecordCount > 0 Then
            MsgBox("This Client Id already exists. Delete the Client with this Id or select a new Id.", MsgBoxStyle.OkOnly, Security.Title)
            EnClientId.Focus()
            Ds.Close()
            Exit Function
        End If
        Ds.Close()

        If Len(Trim(CmDOB.Text)) < 1 Then
            MsgBox("Date of Birth is required.", , Security.Title)
            CmDOB.Focus()
            Exit Function
        End If
        If Len(Trim(EnHeight.Text)) < 1 Then
            MsgBox("Height is required. (i.e. 5'6"" or 66 inches)", , Security.Title)
            EnHeight.Focus()
            Exit Function
        End If
        If Not IsNumber(EnHeight.Text) Then
            MsgBox("Height must be numeric.", , Security.Title)
            EnHeight.Focus()
            Exit Function
        End If
        ' IsNumber is checked first so CInt gets numeric text. CInt rounds, so "0.4" becomes 0 and
        ' is rejected.
        If CInt(EnHeight.Text) < 1 Then
            MsgBox("Height must be greater than 0.", , Security.Title)
            EnHeight.Focus()
            Exit Function

        End If
        If CmGender.SelectedIndex = -1 Then
            MsgBox("Gender must be selected.", , Security.Title)
            CmGender.Focus()
            Exit Function
        End If
        If CmClientTrainer.SelectedIndex = -1 Then
            MsgBox("A Trainer must be selected.", , Security.Title)
            CmClientTrainer.Focus()
            Exit Function
        End If

        ValidScreen = True
    End Function

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        ' Opens the add section of the client management help page inside the file at HelpPath.
        System.Windows.Forms.Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_clientmgmt_database.html#add")
    End Sub

End Class
