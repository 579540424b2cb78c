' Runs three parts of the main form: the report buttons, a client mailing tab that prints
' postcards or e-mails a stored document to a chosen set of clients, and a register tab that lists
' one client's uninvoiced purchases with the amount owed. For mailing, a postcard/e-mail radio
' change refills the document lists, PopulateClientIds or the FmAddClients picker fills the
' form-level ClientIds string, and PBSendPrint_Click uses it and then clears it. The register
' keeps the current client in ClientReg and rebuilds GRRegisterGridData and RegTotal through
' PopulateRegister after every dialog or removal. ChangeRegisterPage runs before another client is
' chosen, so the previous client's pending purchases are dealt with first.
Partial Public Class FmMain
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Print preview is allowed even in demonstration mode; only the print button checks
    ''' Security.Demo.
    ''' </summary>
    Private Sub PBViewReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBViewReport.Click
        PrintReports(False)
    End Sub

    Private Sub PBPrintReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBPrintReport.Click
        If Security.Demo Then
            MsgBox("Unable to print in demonstration mode.  Please use Print Preview to see the report or purchase the program.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        PrintReports(True)
    End Sub

#Region "Client Maintenance"
#End Region

#Region "Mail"
    ''' <summary>
    ''' Puts each CDocument object into all three combo boxes, so every sending mode offers the same
    ''' documents. DocType is concatenated straight into the SQL; the callers here pass only the
    ''' fixed codes "P" and "E".
    ''' </summary>
    Private Sub PopulateDropDowns(ByVal DocType As String)
        Dim d As CDocument
        Dim rsDocument As New CADORecordset
        Dim sSql As String

        ' Clearing first stops repeated postcard/e-mail toggles from stacking duplicate entries,
        ' but it also drops any document the user had already chosen.
        CmSendAll.Items.Clear()
        CmSendSome.Items.Clear()
        CmSendWeek.Items.Clear()
        sSql = "Select DocId, DocType, DocName, FileName from Documents where DocType = '"
        sSql = sSql & DocType & "' order by DocName "
        rsDocument.Open(sSql, DB)
        Do Until rsDocument.EOF
            d = New CDocument(rsDocument.Fields("DocId").value, rsDocument.Fields("DocName").value, _
                rsDocument.Fields("FileName").value, rsDocument.Fields("DocType").value)
            CmSendAll.Items.Add(d)
            CmSendSome.Items.Add(d)
            CmSendWeek.Items.Add(d)
            rsDocument.MoveNext()
        Loop

        rsDocument.Close()
    End Sub

    Private Sub RBClientPostcards_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBClientPostcards.CheckedChanged
        ' CheckedChanged fires on both the radio being checked and the one being unchecked; acting
        ' only when checked refills the lists once per switch.
        If RBClientPostcards.Checked Then
            GPostcardOptions.Enabled = True
            PopulateDropDowns("P")
        End If
    End Sub

    Private Sub RBClientEmails_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBClientEmails.CheckedChanged
        If RBClientEmails.Checked Then
            GPostcardOptions.Enabled = False
            PopulateDropDowns("E")
        End If
    End Sub

    ''' <summary>
    ''' Marks every client that appears in a qualifying appointment inside the window, then returns
    ''' the ids of the unmarked clients as a comma-separated string. The Selected flags live on the
    ''' CClients collection created here, so no earlier marks carry over. It returns "" when every
    ''' client is marked.
    ''' </summary>
    Private Function GetClientsNotAttended(ByVal Weeks As Int16) As String
        Dim Appointment As CAppointment
        Dim ObjAppointment As Infragistics.Win.UltraWinSchedule.Appointment
        Dim RSAppointments As Infragistics.Win.UltraWinSchedule.AppointmentsSubsetCollection
        Dim Ca As CClient
        Dim Clients As New CClients
        Dim Ids As String = ""

        Clients.GetAllClients()
        ' The window ends at the current moment, so future appointments never count. Example:
        ' Weeks = 3 gives the range from 21 days ago until now.
        RSAppointments = DInfo.GetAppointmentsInRange(Date.Now.AddDays(Weeks * -7), Date.Now)

        For Each ObjAppointment In RSAppointments
            Appointment = New CAppointment(ObjAppointment, DialogStatus.UNKNOWN)
            For Each Ca In Appointment.Clients
                ' A client counts as attended only when their status id for that appointment is
                ' below 2; any other status leaves them unmarked and therefore still listed.
                If Ca.GetAppStatusId(Appointment.StartDateTime, Appointment.DataKey) < 2 Then
                    Clients.GetClientFromId(Ca.ClientId).Selected = True
                End If
            Next
        Next

        For Each Ca In Clients
            If Not Ca.Selected Then
                Ids = Ids & Ca.ClientId.ToString & ", "
            End If
        Next

        If Ids <> "" Then
            ' Strips the trailing ", ", e.g. "4, 9, " becomes "4, 9".
            Ids = Ids.Substring(0, Ids.Length - 2)
        End If

        Return Ids
    End Function

    ''' <summary>
    ''' Builds ClientIds only for the send-all and send-week modes, and only while ClientIds is
    ''' empty, so a list edited through View List is kept. In send-some mode it leaves ClientIds
    ''' untouched. Every query excludes ClientId 1, inactive clients and DoNotContact clients.
    ''' </summary>
    Private Sub PopulateClientIds()
        Dim rsClient As New CADORecordset
        Dim sSql As String, Clients As String

        sSql = "Select ClientId from Client where "
        If RBSendAll.Checked And ClientIds = "" Then
            sSql = sSql & "Status = 'A' and ClientId > 1  and DoNotContact = False "
            rsClient.Open(sSql, DB)
            Do Until rsClient.EOF
                ClientIds = ClientIds & rsClient.Fields(0).Value.ToString & ", "
                rsClient.MoveNext()
            Loop

            rsClient.Close()
            If ClientIds = "" Then
                MsgBox("No Clients found.", MsgBoxStyle.OkOnly, Security.Title)
                Exit Sub
            End If
            ClientIds = ClientIds.Substring(0, ClientIds.Length - 2)
        ElseIf RBSendWeek.Checked And ClientIds = "" Then
            ' Zero weeks would make the range start and end now, so values below 1 are rejected.
            If EnSendWeek.Value < 1 Then
                MsgBox("A valid number of weeks must be entered.", MsgBoxStyle.OkOnly, Security.Title)
                Exit Sub
            End If

            ' The not-attended list covers every client from GetAllClients. The query below
            ' narrows it to active, contactable clients, which can leave nothing; that is why the
            ' empty check is repeated afterwards.
            Clients = GetClientsNotAttended(EnSendWeek.Value)

            If Clients = "" Then
                MsgBox("No Clients found that have not had a session/class in the time period.", MsgBoxStyle.OkOnly, Security.Title)
                Exit Sub
            End If
            sSql = sSql & "Status = 'A' and ClientId in (" & Clients & ") and ClientId > 1 "
            sSql = sSql & "and DoNotContact = False "

            rsClient.Open(sSql, DB)
            Do Until rsClient.EOF
                ClientIds = ClientIds & rsClient.Fields(0).Value.ToString & ", "
                rsClient.MoveNext()
            Loop
            rsClient.Close()

            If ClientIds = "" Then
                MsgBox("No Clients found that have not had a session/class in the time period.", MsgBoxStyle.OkOnly, Security.Title)
                Exit Sub
            Else
                ClientIds = ClientIds.Substring(0, ClientIds.Length - 2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the current list for editing and writes the result back into ClientIds. Because
    ''' PopulateClientIds skips a non-empty list, the next send uses this edited list until a mode
    ''' radio change or a finished send clears it.
    ''' </summary>
    Private Sub PBViewList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBViewList.Click
        Dim FmAdd As New FmAddClients

        PopulateClientIds()
        FmAdd.ClientIds = ClientIds
        FmAdd.FormType = "R"
        FmAdd.ShowDialog(Me)
        ClientIds = FmAdd.ClientIds

    End Sub

    ''' <summary>
    ''' Order of steps: demo check, document check, pick the document for the active mode, gather
    ''' client ids, confirm the count, then either print postcards or send one e-mail to all
    ''' addresses.
    ''' </summary>
    Private Sub PBSendPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBSendPrint.Click
        Dim Document As CDocument, Client As CClient
        Dim rsClient As New CADORecordset
        Dim Email As String = ""
        Dim Emails As String
        Dim iCount As Long, FmAdd As FmAddClients
        Dim nodoc As Integer, check As DialogResult

        If Security.Demo Then
            MsgBox("Unable to print/Email in demonstration mode.  Please use Print Preview to see the report or purchase the program.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        ' Each If yields 1 only when its mode is active and its combo has no selection, and Or
        ' merges the three. Example: send-some checked with nothing chosen in CmSendSome gives 0
        ' Or 1 Or 0 = 1.
        nodoc = If(RBSendAll.Checked AndAlso CmSendAll.SelectedItem Is Nothing, 1, 0) Or _
        If(RBSendSome.Checked AndAlso CmSendSome.SelectedItem Is Nothing, 1, 0) Or _
        If(RBSendWeek.Checked AndAlso CmSendWeek.SelectedItem Is Nothing, 1, 0)

        ' nodoc is an Integer; VB treats any nonzero value as True here.
        If nodoc Then
            MsgBox("A valid document must be chosen.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        If RBSendAll.Checked Then
            Document = CmSendAll.SelectedItem
        ElseIf RBSendSome.Checked Then
            Document = CmSendSome.SelectedItem
        Else
            Document = CmSendWeek.SelectedItem
        End If
        PopulateClientIds()

        ' In send-some mode PopulateClientIds leaves ClientIds alone, so when no list was built
        ' through View List, the picker opens here with the form type matching postcards or
        ' e-mail.
        If ClientIds = "" And RBSendSome.Checked Then
            FmAdd = New FmAddClients
            FmAdd.FormType = IIf(RBClientPostcards.Checked, "P", "E")
            FmAdd.ShowDialog(Me)
            If FmAdd.CancelFlag Then Exit Sub

            If FmAdd.ClientIds = "" Then
                MsgBox("No Clients selected.", MsgBoxStyle.OkOnly, Security.Title)
                Exit Sub
            Else
                ClientIds = FmAdd.ClientIds
            End If
        End If

        ' Covers the send-all and send-week paths where PopulateClientIds showed a message and
        ' left the list empty.
        If ClientIds = "" Then Exit Sub

        ' Re-querying by id puts postcards and addresses in name order, and the row count becomes
        ' the number to confirm.
        Dim sSql As String = "Select ClientId from Client where ClientId in (" & ClientIds & ") order by Name"

        rsClient.Open(sSql, DB)
        ' iCount starts at the row count and drops by one for each client skipped, so it ends as
        ' the number actually handled.
        iCount = rsClient.RecordCount

        Emails = rsClient.RecordCount.ToString & " " & IIf(RBClientPostcards.Checked, "postcards", "Emails")
        Emails += " are about to be " & IIf(RBClientPostcards.Checked, "printed", "sent")
        Emails += ". Do you want to continue?"
        check = MsgBox(Emails, MsgBoxStyle.YesNo, Security.Title)
        ' The recordset has to be closed on this early exit; otherwise it is closed only further
        ' down.
        If check = MsgBoxResult.No Then rsClient.Close() : Exit Sub

        If RBClientPostcards.Checked Then
            If CBPrintAddress.Checked And CBPrintText.Checked Then
                MsgBox("Please put the postcards in the printer. The addresses will be printed first. You will be prompted to put the postcards in again to print the text. Push ok when you are ready to continue.", MsgBoxStyle.OkOnly, Security.Title)
            ElseIf CBPrintAddress.Checked Then
                MsgBox("Please put the postcards in the printer to print the addresses. Push ok when you are ready to continue.", MsgBoxStyle.OkOnly, Security.Title)
            Else
                MsgBox("Please put the postcards in the printer to print the text. Push ok when you are ready to continue.", MsgBoxStyle.OkOnly, Security.Title)
            End If

            If CBPrintAddress.Checked Then
                ' On a single-line If, the statements joined by ":" after Else belong to the Else
                ' clause, so iCount drops only for a client with no address. Example: 10 rows with
                ' 2 missing addresses leaves iCount at 8.
                Do Until rsClient.EOF
                    Client = New CClient(rsClient.Fields("ClientId").value)
                    If Client.HasAddress Then Document.PrintAddress(Client) Else _
                    MsgBox("No address information for " & Client.Name & ".", MsgBoxStyle.OkOnly, Security.Title) _
                    : iCount -= 1
                    rsClient.MoveNext()
                Loop
            End If

            ' Closing here covers both cases, whether or not the address pass ran.
            rsClient.Close()

            If CBPrintText.Checked Then
                If CBPrintAddress.Checked Then MsgBox("Done printing addresses. Return postcards to printer and press ok when ready to print document.", MsgBoxStyle.OkOnly, Security.Title)
                ' Receives iCount, which is the number of address cards printed, or the full row
                ' count when addresses were not printed.
                Document.PrintDocument(iCount)
            End If

            MsgBox("Done printing postcards.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            ' Joins all addresses into one comma-separated string for a single EmailDocument call.
            ' The same single-line If/Else rule applies: the decrement runs only when no address
            ' was found.
            Do Until rsClient.EOF
                Client = New CClient(rsClient.Fields("ClientId").value)
                Emails = Client.GetEmail
                If Emails.Length > 0 Then Email = Email & Client.GetEmail & ", " Else _
                MsgBox("Unable to find the Email address for " & Client.Name & ".", MsgBoxStyle.OkOnly, Security.Title) _
                : iCount -= 1
                rsClient.MoveNext()
            Loop
            rsClient.Close()

            If Email.Length > 2 Then
                Email = Email.Substring(0, Email.Length - 2)

                ' The count is reported only when EmailDocument returns True; it excludes the
                ' clients that had no address.
                If Document.EmailDocument(Email) Then MsgBox(iCount.ToString & " Emails sent.", MsgBoxStyle.OkOnly, Security.Title)
            Else
                MsgBox("No Emails sent.", MsgBoxStyle.OkOnly, Security.Title)
            End If
        End If

        ' Clearing makes the next send rebuild or re-pick the list instead of reusing this one.
        ClientIds = ""
    End Sub

    ''' <summary>
    ''' Each mode radio enables only its own combo and clears ClientIds, so a list built for another
    ''' mode is never sent.
    ''' </summary>
    Private Sub RBSendAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBSendAll.CheckedChanged
        If RBSendAll.Checked Then
            CmSendAll.Enabled = True
            ClientIds = ""
        Else : CmSendAll.Enabled = False
        End If
    End Sub

    Private Sub RBSendSome_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBSendSome.CheckedChanged
        If RBSendSome.Checked Then
            CmSendSome.Enabled = True
            ClientIds = ""
        Else
            CmSendSome.Enabled = False
        End If
    End Sub

    Private Sub RBSendWeek_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBSendWeek.CheckedChanged
        If RBSendWeek.Checked Then
            CmSendWeek.Enabled = True
            ClientIds = ""
        Else
            CmSendWeek.Enabled = False
        End If
    End Sub

#End Region

#Region " Register "

    Private Sub PBRegisterHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRegisterHelp.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_cashregister.html")
    End Sub

    Private Sub ResizeRegister()
        ' Stretches the grid down to 6 pixels above the purchase button.
        GRRegister.Height = PBRegPurchase.Top - GRRegister.Top - 6
    End Sub

    Private Sub pnlRegister_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlRegister.Resize
        ResizeRegister()
    End Sub

    ''' <summary>
    ''' Returns the register to its no-client state. ClientReg = Nothing is what the purchase,
    ''' remove, custom and credit buttons check before doing anything, and what lets
    ''' ChangeRegisterPage skip its delete. DataTable.Clear removes rows but keeps the columns, so
    ''' PopulateRegister does not add them again.
    ''' </summary>
    Private Sub ClearRegister()

        LRegClient.Text = "Client Name: <None>"
        ClientReg = Nothing
        GRRegisterGridData.Clear()
        GRRegister.Refresh()
        LRegOwed.Text = Format(0, "currency")
        EnRegPaid.Value = 0
        RBCash.Checked = True
    End Sub

    ''' <summary>
    ''' ChangeRegisterPage runs first so the previous client is dealt with, or the user can back
    ''' out. Cancelling the search (ClientId -1) clears the register.
    ''' </summary>
    Private Sub PBRegClientSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRegClientSearch.Click
        Dim FmClient As New FmClientSearch

        If ChangeRegisterPage() = False Then Exit Sub

        FmClient.ShowDialog(Me)
        If FmClient.ClientId <> -1 Then
            ClientReg = New CClient
            ClientReg.GetClient(FmClient.ClientId)
            LRegClient.Text = "Client Name: " & ClientReg.Name
            PopulateRegister()
        Else
            ClearRegister()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the rows and RegTotal from Purchases. Sub Total is Price × Quantity, and Total adds
    ''' Sub Total × Tax, with Tax stored as a fraction and shown as a percent. Example: Price 12.50,
    ''' Quantity 2, Tax 0.08 gives Sub Total 25.00 and Total 27.00, which adds 27.00 to RegTotal.
    ''' </summary>
    Private Sub PopulateRegister()
        Dim rsRegister As New CADORecordset, DRow As DataRow
        Dim sSql As String, Width As Integer, iCol As Short, cost As Decimal

        If GRRegisterGridData.Columns.Count = 0 Then
            GRRegisterGridData.Columns.Add("PurchaseId")
            GRRegisterGridData.Columns.Add("Date")
            GRRegisterGridData.Columns.Add("Description")
            GRRegisterGridData.Columns.Add("Quantity")
            GRRegisterGridData.Columns.Add("Sub Total")
            GRRegisterGridData.Columns.Add("Tax")
            GRRegisterGridData.Columns.Add("Total")
        Else
            GRRegisterGridData.Rows.Clear()
        End If

        sSql = "Select PurchaseId, DateTime, Description, Price, Quantity, Tax from Purchases where "
        sSql = sSql & "InvoiceId is null and ClientId = " & ClientReg.ClientId.ToString
        sSql = sSql & " order by DateTime, Description "
        rsRegister.Open(sSql, DB)
        RegTotal = 0
        Do Until rsRegister.EOF
            DRow = GRRegisterGridData.NewRow
            DRow.Item("PurchaseId") = rsRegister.Fields("PurchaseId").value
            DRow.Item("Date") = Format(rsRegister.Fields("DateTime").value, "short date")
            DRow.Item("Description") = rsRegister.Fields("Description").value
            DRow.Item("Quantity") = rsRegister.Fields("Quantity").value
            DRow.Item("Sub Total") = rsRegister.Fields("Price").value * rsRegister.Fields("Quantity").value
            DRow.Item("Tax") = Format(rsRegister.Fields("Tax").value, "percent")
            DRow.Item("Total") = rsRegister.Fields("Price").value * rsRegister.Fields("Quantity").value + _
            (rsRegister.Fields("Price").value * rsRegister.Fields("Quantity").value * rsRegister.Fields("tax").value)
            cost = rsRegister.Fields("Price").value * rsRegister.Fields("Quantity").value + _
            (rsRegister.Fields("Price").value * rsRegister.Fields("Quantity").value * rsRegister.Fields("tax").value)
            ' Each line is rounded to cents before it is summed. Decimal.Round uses banker's
            ' rounding, so 10.125 becomes 10.12.
            RegTotal = RegTotal + Convert.ToDouble(Decimal.Round(cost, 2))
            GRRegisterGridData.Rows.Add(DRow)
            rsRegister.MoveNext()
        Loop

        rsRegister.Close()

        ' Binding and column layout happen only on the first fill. Later calls refill the same
        ' DataTable and just refresh the grid.
        If GRRegister.DataSource Is Nothing Then
            GRRegister.SetDataBinding(GRRegisterGridData, "", False)
            GRRegister.ColumnHeaders = True
            ' PurchaseId stays hidden in column 0 but is still read when a row is removed.
            GRRegister.Splits(0).DisplayColumns(0).Visible = False

            ' Date gets 80 pixels, Sub Total and Total get 70 right-aligned, Tax gets 45 centred,
            ' and the rest are autosized; Width keeps the running sum.
            For iCol = 1 To GRRegister.Columns.Count - 1
                GRRegister.Splits(0).DisplayColumns(iCol).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center

                If iCol = 1 Then
                    GRRegister.Splits(0).DisplayColumns(iCol).Width = 80
                ElseIf iCol = 4 Or iCol = 6 Then
                    GRRegister.Splits(0).DisplayColumns(iCol).Width = 70
                    GRRegister.Splits(0).DisplayColumns(iCol).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                ElseIf iCol = 5 Then
                    GRRegister.Splits(0).DisplayColumns(iCol).Width = 45
                    GRRegister.Splits(0).DisplayColumns(iCol).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                Else : GRRegister.Splits(0).DisplayColumns(iCol).AutoSize()
                End If
                Width += GRRegister.Splits(0).DisplayColumns(iCol).Width
            Next

            GRRegister.Splits(0).DisplayColumns(1).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
            GRRegister.Splits(0).DisplayColumns(3).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
            ' Description takes the leftover width: grid width minus all visible columns minus 27,
            ' plus its own width, since that was included in the sum. Example: grid 600, sum 400
            ' with Description 150 gives 600 − 400 − 27 + 150 = 323, with a floor of 100.
            Width = GRRegister.Width - Width - 27 + GRRegister.Splits.Item(0).DisplayColumns(2).Width

            If Width < 100 Then Width = 100
            GRRegister.Splits(0).DisplayColumns(2).Width = Width

            ' FetchStyle makes the grid raise FetchCellStyle for these two money columns.
            GRRegister.Splits(0).DisplayColumns(4).FetchStyle = True
            GRRegister.Splits(0).DisplayColumns(6).FetchStyle = True
            GRRegister.Columns(4).NumberFormat = "Currency"
            GRRegister.Columns(6).NumberFormat = "Currency"
            GRRegister.Splits(0).Caption = "Products Pending Invoice"

        Else
            GRRegister.Refresh()
            GRRegister.SelectedRows.Clear()
        End If
        LRegOwed.Text = Format(Math.Round(RegTotal, 2), "currency")
    End Sub

    Private Sub GRRegister_FetchCellStyle(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FetchCellStyleEventArgs) Handles GRRegister.FetchCellStyle

        ' Colours a money cell red when its text begins with "(", which is how the currency format
        ' renders a negative amount.
        If e.Col = 4 Or e.Col = 6 Then
            If GRRegister.Columns.Item(e.Col).CellText(e.Row).Substring(0, 1) = "(" Then
                e.CellStyle.ForeColor = Color.Red
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns False only when the user declines to leave. Otherwise it deletes, clears the
    ''' register and returns True.
    ''' </summary>
    Private Function ChangeRegisterPage() As Boolean
        Dim sSql As String

        If ClientReg Is Nothing Then
            Return True
        ElseIf MsgBox("Do you wish to exit the register? All data will be lost.", MsgBoxStyle.YesNo, Security.Title) = _
        MsgBoxResult.No Then
            Return False
        End If

        ' Deletes only this client's uninvoiced purchases dated after the time held in the tag of
        ' tab 5, so purchases made during this register visit are discarded and earlier pending
        ' ones stay. The format yields a literal such as #03/07/2024 14:05:09#.
        sSql = "Delete from Purchases where InvoiceId is null and ClientId = "
        sSql = sSql & ClientReg.ClientId.ToString & " and DateTime > "
        sSql = sSql & Format(TBMain.Tabs(5).Tag, "\#MM\/dd\/yyyy HH\:mm\:ss\#")
        DC.Execute(sSql)
        ' Clearing after the delete keeps the grid from showing rows that no longer exist.
        ClearRegister()

        Return True
    End Function

    Private Sub PBRegPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRegPurchase.Click
        Dim FmPurchase As New FmPurchase

        If ClientReg Is Nothing Then
            MsgBox("A client must be selected first.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        FmPurchase.ClientId = ClientReg.ClientId

        FmPurchase.ShowDialog()
        ' The register is refilled after the dialog closes, whether or not anything was bought.
        PopulateRegister()

    End Sub

    Private Sub PBRegRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRegRemove.Click
        Dim sSql As String

        If ClientReg Is Nothing Then
            MsgBox("A client must be selected first.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        ElseIf GRRegister.Splits(0).Rows.Count = 0 Or GRRegister.Row = -1 Then
            MsgBox("A valid row must be selected to remove it.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        ElseIf MsgBox("Are you sure you want to remove this product?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Column 0 of the current row holds the hidden PurchaseId. The ClientId condition limits
        ' the delete to the current client's purchases.
        sSql = "Delete from Purchases where PurchaseId = " & GRRegister.Columns.Item(0).Value.ToString
        sSql = sSql & " and ClientId = " & ClientReg.ClientId.ToString
        DC.Execute(sSql)
        PopulateRegister()
    End Sub

    Private Sub PBRegCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRegCustom.Click
        Dim FmPurchase As New FmCustomPurchase

        If ClientReg Is Nothing Then
            MsgBox("A client must be selected first.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        FmPurchase.ClientId = ClientReg.ClientId
        FmPurchase.ShowDialog()
        PopulateRegister()
    End Sub

    Private Sub PBRegCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRegCredit.Click
        Dim FmPurchase As New FmCustomPurchase

        If ClientReg Is Nothing Then
            MsgBox("A client must be selected first.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        ' Uses the same dialog as a custom purchase, with Credit set; the refill afterwards shows
        ' whatever the dialog saved.
        FmPurchase.Credit = True
        FmPurchase.ClientId = ClientReg.ClientId
        FmPurchase.ShowDialog()
        PopulateRegister()
    End Sub

#End Region

End Class
