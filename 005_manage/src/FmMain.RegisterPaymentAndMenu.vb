' Runs the cash-register checkout on the main form and handles the application menu commands, and
' also holds two client ledger routines. Checkout checks the client, the items and the amount
' tendered, turns the selected payment button into a one-letter code, and creates an invoice
' through GenerateInvoice. It then marks that invoice paid, inserts a payment row with the
' client's next PaymentId, and shows a preview; cancelling the preview undoes all three writes.
' Several menu commands first call SaveCurrentPage and stop if it returns False, then switch tabs,
' return to the start form, or store registry values such as Backup and Restore that take effect
' at the next start. RecalcInvoices rebuilds a client's invoice statuses from payment totals, and
' PopulateMembershipFees calls AddMembershipFee for every active client.
Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each guard returns before anything is written, so a rejected checkout leaves both the
    ''' database and the register unchanged.
    ''' </summary>
    Private Sub PBRegComplete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBRegComplete.Click
        Dim Rpt As CReport = New CReport
        Dim InvoiceId As Long
        Dim PaymentId As Long
        Dim Cmd As String
        Dim PmtCode As String
        Dim Received As CADORecordset = New CADORecordset
        Dim Preview As FmPreview

        If ClientReg Is Nothing Then
            MsgBox("A client must be selected first.", , Security.Title)
            Return
        End If
        If GRRegisterGridData.Rows.Count < 1 Then
            MsgBox("Items must be selected before they can be purchased.", , Security.Title)
            Return
        End If
        ' An exact amount is accepted. For example, with RegTotal 42.50, a paid value of 50 passes
        ' this check and the message at the end shows change of 7.50.
        If CDbl(EnRegPaid.Value) < RegTotal Then
            MsgBox("Paid value must be greater than or equal to the amount owed.", , Security.Title)
            Return
        End If
        ' Check maps to "H" because "C" is already used for cash. A button not tested in this
        ' chain, or no checked button, gives "O".
        If Me.RBCash.Checked Then
            PmtCode = "C"
        ElseIf Me.RBCheck.Checked Then
            PmtCode = "H"
        ElseIf Me.RBAmex.Checked Then
            PmtCode = "A"
        ElseIf Me.RBVisa.Checked Then
            PmtCode = "V"
        ElseIf Me.RBMasterCard.Checked Then
            PmtCode = "M"
        ElseIf Me.RBDiscover.Checked Then
            PmtCode = "D"
        Else
            PmtCode = "O"
        End If

        ' If GenerateInvoice returns -1, nothing is written or printed, and the register is left
        ' as it was.
        InvoiceId = GenerateInvoice(ClientReg)
        If InvoiceId <= -1 Then
            MsgBox("The invoice could not be created.", , Security.Title)
            Return
        End If
        If InvoiceId > -1 Then
            ' The invoice is marked 'P' before the payment row exists, so the cancel path below
            ' must delete both rows.
            Cmd = "Update Invoices Set InvoiceStatus = 'P'" & _
                  " where InvoiceId = " & CStr(InvoiceId)
            DC.Execute(Cmd)
            ' PaymentId is numbered per client as the highest existing id plus one. A client with
            ' no payments gets EOF or a null Max and starts at 1; a client whose highest id is 7
            ' gets 8.
            Cmd = "Select Max(PaymentId) from Payments where ClientId = " & CStr(ClientReg.ClientId)
            Received.Open(Cmd, DB)
            If Received.EOF OrElse IsDBNull(Received.Fields(0).Value) Then
                PaymentId = 1
            Else
                PaymentId = Received.Fields(0).Value + 1
            End If
            Received.Close()
            ' The stored amount is RegTotal, not the amount tendered, so overpayment never reaches
            ' the ledger. The invariant culture keeps '.' as the decimal point in the SQL. The
            ' escaped # marks make the date a #MM/dd/yyyy# literal. Single quotes in the check
            ' number are doubled so the text stays inside its SQL string. The check number is
            ' stored for every payment code.
            Cmd = "Insert into Payments (PaymentId, ClientId, Amount, " & _
                  "PaymentCode, PaymentDate, " & _
                  "CheckNumber) Values (" & PaymentId.ToString & ", " & _
                  ClientReg.ClientId.ToString & ", " & _
                  RegTotal.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", '" & _
                  PmtCode & "', " & _
                  Format(Now, "\#MM\/dd\/yyyy\#") & ", '" & _
                  Replace(Me.EnCheckNumber.Text, "'", "''") & "')"
            DC.Execute(Cmd)
            ' Tendered carries the paid amount rather than the total, so the printed invoice can
            ' show what was handed over as well as what was owed.
            Rpt.InvoiceNumber = InvoiceId
            Rpt.rptInvoice = True
            Rpt.SaveAndPrint = True
            Rpt.Tendered = CDbl(EnRegPaid.Value)
            Rpt.PaymentCode = PmtCode
            Rpt.CheckNumber = EnCheckNumber.Text
            Rpt.Paid = True
            Preview = New FmPreview
            Preview.RptSettings = Rpt
            Preview.ShowDialog(Me)
            ' Cancelling the preview deletes the invoice, clears InvoiceId on the purchases that
            ' pointed to it so they can be invoiced again, and deletes the payment. The payment is
            ' matched on both PaymentId and ClientId because ids repeat across clients. The early
            ' Return skips ClearRegister, so the register stays filled for another try.
            If Preview.CancelFlag Then
                Cmd = "Delete from Invoices where InvoiceId = " & CStr(InvoiceId)
                DC.Execute(Cmd)
                Cmd = "Update Purchases Set InvoiceId = null where InvoiceId = " & CStr(InvoiceId)
                DC.Execute(Cmd)
                Cmd = "Delete from Payments where PaymentId = " & PaymentId.ToString & _
                         " and ClientId = "
                Cmd = Cmd & ClientReg.ClientId.ToString
                DC.Execute(Cmd)
                Return
            Else
                ' A second copy is printed only after a preview that was not cancelled, using the
                ' same tendered amount, code and check number.
                If Me.CBRegDup.Checked Then
                    PrintInvoice(InvoiceId, True, CDbl(EnRegPaid.Value), PmtCode, EnCheckNumber.Text)
                End If
            End If
        End If

        ' The change is rounded to cents and shown in the current culture's currency format, for
        ' example 50 - 42.5 shows as 7.50.
        MsgBox("Change due: " & Format(Math.Round(CDbl(EnRegPaid.Value) - RegTotal, 2), "currency") & _
                        " to " & ClientReg.Name & ".", , Security.Title)
        ClearRegister()
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires on the button that loses its check, so each handler acts only for
    ''' the button that became checked. Together the three handlers keep at most one of the check
    ''' and card groups visible.
    ''' </summary>
    Private Sub RBCash_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBCash.CheckedChanged
        If Me.RBCash.Checked Then
            Me.GCheck.Visible = False
            Me.GCreditCard.Visible = False
        End If
    End Sub

    Private Sub RBCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBCheck.CheckedChanged
        If Me.RBCheck.Checked Then
            Me.GCheck.Visible = True
            Me.GCreditCard.Visible = False
        End If
    End Sub

    Private Sub RBCreditCard_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBCreditCard.CheckedChanged
        If Me.RBCreditCard.Checked Then
            Me.GCheck.Visible = False
            Me.GCreditCard.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The page is saved before the rights test, so a non-admin user still has pending edits saved
    ''' even though the task is refused.
    ''' </summary>
    Private Sub ABAddStaff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABAddStaff.Click
        If Not SaveCurrentPage() Then
            Return
        End If
        If Not GlobalAdmin Then
            MsgBox("Only users with administrative rights may perform this task.", , Security.Title)
            Return
        End If
        ' Index 6 is the seventh main tab. The add-staff handler is called directly with no event
        ' arguments, so it must not use sender or e.
        TBMain.SelectedTab = TBMain.Tabs.Item(6)
        PBAddStaff_Click(Me, Nothing)
    End Sub

    Private Sub ABAddItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABAddItems.Click
        If Not SaveCurrentPage() Then
            Return
        End If
        TBMain.SelectedTab = TBMain.Tabs.Item(6)
        ' The admin tab is opened on its second inner tab, index 1.
        TBAdmin.SelectedTab = TBAdmin.Tabs.Item(1)
    End Sub

    Private Sub ABNewClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABNewClient.Click
        If Not SaveCurrentPage() Then
            Return
        End If
        TBMain.SelectedTab = TBMain.Tabs.Item(1)
        PBAddClient_Click(Me, Nothing)
    End Sub

    ''' <summary>
    ''' This handler does the same work as the logoff handler below. LogoffFlag is set and the start
    ''' form is shown, restored and refreshed before this form closes, so the start form is on
    ''' screen when the main form goes away.
    ''' </summary>
    Private Sub ABLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABLogin.Click
        If Not SaveCurrentPage() Then
            Return
        End If
        LogoffFlag = True
        FStart.Visible = True
        FStart.WindowState = FormWindowState.Normal
        FStart.RefreshScreen()
        Me.Close()

    End Sub

    Private Sub ABLogoff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABLogoff.Click
        If Not SaveCurrentPage() Then
            Return
        End If
        LogoffFlag = True
        FStart.Visible = True
        FStart.WindowState = FormWindowState.Normal
        FStart.RefreshScreen()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Nothing is copied here. The request is stored as a timestamp under Backup and a target file
    ''' under BackupDir, and the message asks the user to restart for the backup to happen.
    ''' </summary>
    Private Sub ABBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABBackup.Click
        Dim FD As SaveFileDialog = New SaveFileDialog

        If Not SaveCurrentPage() Then
            Return
        End If
        FD.Title = "Please select the directory to backup to."
        ' The last 10 characters of the executable path are dropped before "backup" is appended.
        ' For example, C:\App\abcdef.exe becomes C:\App\backup, so this works only when the
        ' executable's file name is 10 characters long.
        FD.InitialDirectory = Mid(Application.ExecutablePath, 1, Len(Application.ExecutablePath) - 10) & "backup"
        FD.CheckPathExists = True
        FD.FileName = "Backup.mdb"
        FD.Filter = "MDB(*.mdb)|*.mdb"
        If FD.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            MsgBox("Please restart " & Security.Title & " in order to backup the database.  " & _
                    "The database will be backed up as '" & FD.FileName & "'. You may backup " & _
                    "this file on a cd or disk to remove the backup from the machine.")
            SetReg("Backup", Now)
            SetReg("BackupDir", FD.FileName)
        End If
    End Sub

    ''' <summary>
    ''' The restore is only scheduled through the Restore and RestoreDir registry values.
    ''' CheckFileExists requires an existing file, and only a Yes answer schedules the restore; No
    ''' and Cancel both do nothing.
    ''' </summary>
    Private Sub ABRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABRestore.Click
        Dim I As Integer

        If Not SaveCurrentPage() Then
            Return
        End If
        Dim FD As OpenFileDialog = New OpenFileDialog
        FD.Title = "Please select the directory to restore from."
        FD.InitialDirectory = Mid(Application.ExecutablePath, 1, Len(Application.ExecutablePath) - 10) & "backup"
        FD.CheckFileExists = True
        FD.FileName = "Backup.mdb"
        FD.Filter = "MDB(*.mdb)|*.mdb"
        If FD.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            I = MsgBox("Are you sure that you wish to restore your backup? You will lose all data " & _
                    "entered since you made the backup.", MsgBoxStyle.YesNoCancel, Security.Title)
            If I = MsgBoxResult.Yes Then
                MsgBox("You must restart " & Security.Title & " to restore your data.", , Security.Title)
                SetReg("Restore", "True")
                SetReg("RestoreDir", FD.FileName)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes without calling SaveCurrentPage and without setting LogoffFlag, unlike the login and
    ''' logoff commands.
    ''' </summary>
    Private Sub ABExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABExit.Click
        Me.Close()
    End Sub

    Private Sub ABAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABAbout.Click
        Dim FAbout As FmAbout
        FAbout = New FmAbout
        FmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' Security.Demo is read after the serial dialog closes. If it is now False, the user is sent
    ''' back to the start form as on logoff; otherwise the main form stays open.
    ''' </summary>
    Private Sub ABRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABRegister.Click
        Dim FS As FmSerial

        FS = New FmSerial
        FS.ShowDialog(Me)
        If Not Security.Demo Then
            LogoffFlag = True
            FStart.RefreshScreen()
            FStart.Show()
            Me.Close()
        End If
    End Sub

    Private Sub ABContents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABContents.Click
        ' With no topic given, the help file opens at its default page. The FAQ handlers below
        ' pass a page path inside the same help file.
        Help.ShowHelp(Me, HelpPath)
    End Sub

    Private Sub ABAdminFaq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABAdminFaq.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_faq.html")
    End Sub

    Private Sub ABStaffFAQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABStaffFAQ.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\staff_faq.html")
    End Sub

    Private Sub ABAdminGSG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABAdminGSG.Click
        Dim Path As String

        ' The guide is looked up in the folder held in the PicPath registry value, or in the
        ' built-in default when that value is missing. StartDoc opens the file that results.
        Path = GetReg("PicPath", "d:\project\manage\") & "mmAdminGSG.pdf"
        StartDoc(Path)
    End Sub

    Private Sub ABStaffGSG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABStaffGSG.Click
        Dim Path As String

        Path = GetReg("PicPath", "d:\project\manage\") & "mmStaffGSG.pdf"
        StartDoc(Path)
    End Sub

    Private Sub ABManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABManual.Click
        Dim Path As String

        Path = GetReg("PicPath", "d:\project\manage\") & "mmManual.pdf"
        StartDoc(Path)
    End Sub

    Private Sub ABWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABWebsite.Click
        If Security.Title.Substring(0, 4) = "Tota" Then
            System.Diagnostics.Process.Start("http://www.partner-brand.example")
        Else
            System.Diagnostics.Process.Start("http://" & GetReg("SupplierWeb", "www.supplier-site.example"))
        End If
    End Sub

    Private Sub ABTechSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTechSupport.Click
        If Security.Title.Substring(0, 4) = "Tota" Then
            System.Diagnostics.Process.Start("http://www.partner-brand.example/support?view=desktop")
        Else
            System.Diagnostics.Process.Start("http://www.supplier-site.example/support.aspx")
        End If
    End Sub

    ''' <summary>
    ''' Tutorials 1 to 6 use the same Title test to choose between a video and an executable in the
    ''' PicPath folder. Process.Start opens a data file with its associated program and runs an
    ''' executable directly.
    ''' </summary>
    Private Sub ABTutorial1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutorial1.Click
        If Security.Title.Substring(0, 4) = "Tota" Then
            System.Diagnostics.Process.Start(PicPath & "setting_up_staff.mp4")
        Else
            System.Diagnostics.Process.Start(PicPath & "basic_setup.exe")
        End If
    End Sub

    Private Sub ABTutorial2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutorial2.Click
        If Security.Title.Substring(0, 4) = "Tota" Then
            System.Diagnostics.Process.Start(PicPath & "adding_logo_office.mp4")
        Else
            System.Diagnostics.Process.Start(PicPath & "admin.exe")
        End If
    End Sub

    Private Sub ABTutorial3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutorial3.Click
        If Security.Title.Substring(0, 4) = "Tota" Then
            System.Diagnostics.Process.Start(PicPath & "client_management_office.mp4")
        Else
            System.Diagnostics.Process.Start(PicPath & "clients.exe")
        End If
    End Sub

    Private Sub ABTutorial4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutorial4.Click
        If Security.Title.Substring(0, 4) = "Tota" Then
            System.Diagnostics.Process.Start(PicPath & "scheduling_office.mp4")
        Else
            System.Diagnostics.Process.Start(PicPath & "scheduling.exe")
        End If
    End Sub

    Private Sub ABTutorial5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutorial5.Click
        If Security.Title.Substring(0, 4) = "Tota" Then
            System.Diagnostics.Process.Start(PicPath & "invoicing_and_revenue.mp4")
        Else
            System.Diagnostics.Process.Start(PicPath & "batch_invoicing_and_cash_register.exe")
        End If
    End Sub

    Private Sub ABTutorial6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutorial6.Click
        If Security.Title.Substring(0, 4) = "Tota" Then
            System.Diagnostics.Process.Start(PicPath & "reports_and_client_retentioin_office.mp4")
        Else
            System.Diagnostics.Process.Start(PicPath & "reporting_marketing_and_retention.exe")
        End If
    End Sub

    ''' <summary>
    ''' Tutorials 7 to 9 open the same file whatever the title.
    ''' </summary>
    Private Sub ABTutorial7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutorial7.Click
        System.Diagnostics.Process.Start(PicPath & "licensing_and_networking.exe")
    End Sub

    Private Sub ABTutorial8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutorial8.Click
        System.Diagnostics.Process.Start(PicPath & "Billing_defaults.mp4")
    End Sub

    Private Sub ABTutorial9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutorial9.Click
        System.Diagnostics.Process.Start(PicPath & "adding_products_and_classes.mp4")
    End Sub

    ''' <summary>
    ''' All payments plus the credit from negative invoices form one pool for the client. That pool
    ''' is spent on the non-negative invoices from oldest to newest, and each one is set to paid
    ''' ('P'), partly paid ('A') or unpaid ('U'). Voided ('V') invoices are never read or changed.
    ''' </summary>
    Private Sub RecalcInvoices(ByVal CId As Long)
        Dim Rec As CADORecordset = New CADORecordset
        Dim TotPmts As Double
        Dim Cmd As String

        Cmd = "Select Sum(Amount) from Payments where ClientId = " & CId.ToString
        Rec.Open(Cmd, DB)
        ' Sum over no rows returns null, which is counted as 0.
        TotPmts = Math.Round(IIf(IsDBNull(Rec.Fields(0).Value), 0, Rec.Fields(0).Value), 2)
        Rec.Close()
        Cmd = "Select Sum(Amount) from Invoices where Amount < 0 and InvoiceStatus <> 'V' and ClientId = " & CId.ToString
        Rec.Open(Cmd, DB)
        ' The negative invoice sum is subtracted, which adds its size to the pool. For example,
        ' payments of 100 and a credit invoice of -20 give a pool of 120.
        TotPmts = TotPmts - Math.Round(IIf(IsDBNull(Rec.Fields(0).Value), 0, Rec.Fields(0).Value), 2)
        Rec.Close()
        ' Every status is reset before the walk, so running this twice gives the same result.
        ' Negative invoices always end as paid, and positive ones start as unpaid. Zero-amount
        ' invoices are not reset, but the walk below still visits them.
        DC.Execute("Update Invoices Set InvoiceStatus = 'P', PartialPayment = 0" & _
                   " where Amount < 0 and ClientId = " & CId.ToString & _
                   " and InvoiceStatus<>'V'")
        DC.Execute("Update Invoices Set InvoiceStatus = 'U', PartialPayment = 0" & _
                   " where Amount > 0 and ClientId = " & CId.ToString & _
                   " and InvoiceStatus<>'V'")
        Cmd = "Select InvoiceId, Amount from Invoices where " & _
              "ClientId = " & CId.ToString & " and InvoiceStatus <> 'V' and Amount >= 0 "
        ' InvoiceId breaks ties between invoices created on the same date, so the order of
        ' allocation is stable.
        Cmd = Cmd & "order by CreateDate, InvoiceId "
        Rec.Open(Cmd, DB)
        While Not Rec.EOF
            ' Once the pool is used up, an invoice keeps the 'U' set above. With a pool of 120 and
            ' invoices of 50, 60 and 30, the first two become 'P' with 70 and then 10 left. The 30
            ' becomes 'A' with PartialPayment 10, and the pool drops to -20, so every later
            ' invoice stays unpaid.
            If TotPmts <= 0 And Rec.Fields("Amount").value >= 0 Then
            ElseIf TotPmts >= Rec.Fields("Amount").value Then
                Cmd = "Update Invoices set InvoiceStatus = 'P', PartialPayment = 0" & _
                        " where InvoiceId = "
                Cmd = Cmd & Rec.Fields("InvoiceId").value.ToString
                DC.Execute(Cmd)
                TotPmts = Math.Round(TotPmts - Math.Round(Rec.Fields("Amount").value, 2), 2)
            Else
                ' PartialPayment stores what was left of the pool, not the amount still owed on
                ' the invoice.
                Cmd = "Update Invoices set InvoiceStatus = 'A', PartialPayment = " & TotPmts.ToString(System.Globalization.CultureInfo.InvariantCulture)
                Cmd = Cmd & " where InvoiceId = "
                Cmd = Cmd & Rec.Fields("InvoiceId").value.ToString
                DC.Execute(Cmd)
                TotPmts = Math.Round(TotPmts - Math.Round(Rec.Fields("Amount").value, 2), 2)
            End If
            Rec.MoveNext()
        End While
        Rec.Close()
    End Sub

    ''' <summary>
    ''' Only clients with Status 'A' are read. Each one is loaded by id into a CClient before it is
    ''' passed to AddMembershipFee.
    ''' </summary>
    Private Sub PopulateMembershipFees()
        Dim Rec As CADORecordset = New CADORecordset
        Dim C As CClient
        Dim Cmd As String

        Cmd = "Select ClientId from Client where Status = 'A'"
        Rec.Open(Cmd, DB)
        While Not Rec.EOF
            C = New CClient(Rec.Fields("ClientId").Value)
            AddMembershipFee(C)
            Rec.MoveNext()
        End While
        Rec.Close()

    End Sub

End Class
