' Records one client payment. Callers set the public fields before showing the dialog and read
' them back afterwards: the amount owed, date, payment code, check number, client, and a PaymentId
' when editing an existing payment. Load copies those fields into the controls and, when no client
' is known, fills a client picker. The payment-type buttons show or hide the check and card
' groups. OK validates the input and writes the values back to the fields, replacing any existing
' row with a new one that gets the next id for that client.
Imports Infragistics.Win.UltraWinEditors
Public Class FmPaymentType
    Public PaymentCode As String = ""
    Public CheckNumber As String = ""
    Public ClientId As Long
    ''' <summary>
    ''' -1 marks a new payment; any other value is deleted on OK and re-inserted under a fresh id.
    ''' </summary>
    Public PaymentId As Long = -1
    Public PaymentDate As Date = DateTime.Now
    Public Amount As Double = 0.0
    Public ClientName As String = ""
    ''' <summary>
    ''' Stays True unless OK reaches the insert, so a caller can tell a closed dialog saved nothing.
    ''' </summary>
    Public CancelFlag As Boolean = True
    Private Clients As CClients

    Private Sub FmPaymentType_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Client As CClient

        EnAmount.Value = Amount
        CmDate.Value = PaymentDate
        EnCheckNumber.Text = CheckNumber
        ' An empty code leaves every type unselected; any non-empty code other than C or H selects
        ' credit card, and unknown letters fall to Other.
        If PaymentCode = "C" Then
            RBCash.Checked = True
        ElseIf PaymentCode = "H" Then
            RBCheck.Checked = True
        ElseIf PaymentCode <> "" Then
            RBCreditCard.Checked = True
            If PaymentCode = "A" Then
                RBAmex.Checked = True
            ElseIf PaymentCode = "V" Then
                RBVisa.Checked = True
            ElseIf PaymentCode = "M" Then
                RBMasterCard.Checked = True
            ElseIf PaymentCode = "D" Then
                RBDiscover.Checked = True
            Else
                RBOther.Checked = True
            End If
        End If
        ' -1 means the caller has no client, so the user must pick one from every client loaded
        ' here.
        If ClientId = -1 Then
            LClient.Visible = False
            LSelectClient.Visible = True
            Clients = New CClients()
            Clients.GetAllClients()
            CmClient.Visible = True
            For Each Client In Clients
                CmClient.Items.Add(Client)
            Next
        Else
            LClient.Text = "Payment from " & ClientName
            LSelectClient.Visible = False
            CmClient.Visible = False
        End If
    End Sub
    
    Private Sub RBCash_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBCash.CheckedChanged
        If RBCash.Checked = True Then
            GCheck.Visible = False
            GCreditCard.Visible = False
        End If
    End Sub
    Private Sub RBCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBCheck.CheckedChanged
        If RBCheck.Checked = True Then
            GCheck.Visible = True
            GCreditCard.Visible = False
        End If
    End Sub
    Private Sub RBCreditCard_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBCreditCard.CheckedChanged
        If RBCreditCard.Checked = True Then
            GCheck.Visible = False
            GCreditCard.Visible = True
        End If
    End Sub

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        Dim S As String
        Dim RS As New CADORecordset
        Dim Id As Long
        Dim Response As Microsoft.VisualBasic.MsgBoxResult

        If IsDate(CmDate.Value) = False Then
            MsgBox("A valid date must be entered.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        If IsNumber(EnAmount.Value) = False Then
            MsgBox("A valid amount must be entered.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        If CmClient.Visible = True Then
            If CmClient.SelectedIndex = -1 Then
                MsgBox("A client must be selected.", MsgBoxStyle.OkOnly, Security.Title)
                Exit Sub
            End If
        End If
        ' Amount still holds the amount owed passed in, so only underpayment asks for
        ' confirmation; overpaying passes silently.
        If CType(EnAmount.Value, Double) < Amount Then
            Response = MsgBox("The amount owed is " & Microsoft.VisualBasic.Format(Math.Round(Amount, 2), "currency") & ". You are only paying " & Microsoft.VisualBasic.Format(Math.Round(EnAmount.Value, 2), "currency") & ". Do you want to continue?", MsgBoxStyle.YesNo, Security.Title)
            If Response = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        ' With no type or no card brand checked, the code falls through to O.
        If RBCash.Checked = True Then
            PaymentCode = "C"
        ElseIf RBCheck.Checked = True Then
            PaymentCode = "H"
        ElseIf RBAmex.Checked = True Then
            PaymentCode = "A"
        ElseIf RBVisa.Checked = True Then
            PaymentCode = "V"
        ElseIf RBMasterCard.Checked = True Then
            PaymentCode = "M"
        ElseIf RBDiscover.Checked = True Then
            PaymentCode = "D"
        Else
            PaymentCode = "O"
        End If
        CheckNumber = EnCheckNumber.Text
        ' Amount is overwritten with the amount paid, which the caller reads back.
        Amount = EnAmount.Value
        PaymentDate = CmDate.Value
        ' The delete uses ClientId as it was passed in, before a picked client replaces it below.
        If PaymentId <> -1 Then
            S = "Delete from Payments where PaymentId = " & PaymentId.ToString & " and ClientId = "
            S &= ClientId.ToString
            DC.Execute(S)
        End If
        ' The picked item is read for its ClientId, so the list must hold the client objects added
        ' in Load.
        If ClientId = -1 Then
            ClientId = CmClient.SelectedItem.ClientId
        End If

        'get the new id
        S = "Select Max(PaymentId) from Payments where ClientId = " & ClientId.ToString
        RS.Open(S, DB)
        ' Ids are numbered per client: with no rows Max returns null and the id is 1, and if the
        ' highest is 4 the new id is 5.
        If RS.EOF = True OrElse IsDBNull(RS.Fields(0).Value) Then
            Id = 1
        Else
            Id = RS.Fields(0).Value + 1
        End If
        RS.Close()
        S = "Insert into Payments (PaymentId, ClientId, Amount, PaymentCode, PaymentDate, "
        S &= "CheckNumber) Values (" & Id.ToString & ", " & ClientId.ToString & ", "
        ' Invariant culture keeps the decimal point a period, so 12.5 is written as 12.5 and not
        ' as 12,5.
        S &= Amount.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", '" & PaymentCode & "', "
        ' The date goes out as a #-delimited, month-first literal, and doubled quotes keep a check
        ' number such as 12'3 inside one string literal.
        S &= Microsoft.VisualBasic.Format(CmDate.Value, "\#MM\/dd\/yyyy HH\:mm\:ss\#") & ", '" & Replace(CheckNumber, "'", "''") & "')"
        DC.Execute(S)
        CancelFlag = False
        Me.Close()
    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_cashregister.html#purchase")
    End Sub
End Class
