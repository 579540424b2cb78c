''' <summary>
''' Lets the user tick clients in a checked list, either to edit an appointment's clients directly
''' or to build a comma-separated string of client ids. On load every client is fetched and marked
''' with "*" when FormType "E" or "P" lacks an email or address. A client is pre-checked if it is in
''' the appointment's class or in the incoming ClientIds, and unticked clients are listed only when
''' active. With an Appointment, each tick or untick adds or removes that client at once; without
''' one, OK rebuilds ClientIds from the checked items. Callers set Appointment, ClientIds and
''' FormType before showing the form and read ClientIds and CancelFlag after it closes.
''' </summary>
Public Class FmAddClients
    Private Clients As New CClients
    Public Appointment As CAppointment = Nothing
    Public ClientIds As String = ""
    Public FormType As String = ""
    Public CancelFlag As Boolean = False
    ''' <summary>
    ''' Stays True until Load ends, so ItemCheck ignores the checks made while the list is filled;
    ''' otherwise those clients would be added to the appointment again.
    ''' </summary>
    Private IsLoading As Boolean = True

    Private Sub FmAddClients_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Client As CClient

        Clients.GetAllClients()
        For Each Client In Clients
            Client.GetClient()
            If FormType = "E" Then
                If Not Client.HasEmail() Then Client.Name &= "*"
            ElseIf FormType = "P" Then
                If Not Client.HasAddress() Then Client.Name &= "*"
            End If
            If Not Appointment Is Nothing AndAlso Appointment.Clients.Contains(Client.ClientId) Then
                If Appointment.IsInClass(Appointment.Clients.GetClientFromId(Client.ClientId)) Then
                    LBClients.Items.Add(Client, True)
                    Continue For
                End If
            End If
            ' The three tests match an id at the start, middle or end of a ", "-separated list.
            ' For "3, 12", id 3 passes StartsWith on "3, 12,", id 12 passes EndsWith on " 3, 12",
            ' and id 1 matches none.
            If (ClientIds.Length > 0) AndAlso (ClientIds.Contains(" " & Client.ClientId.ToString & ",") = True Or (ClientIds & ",").StartsWith(Client.ClientId.ToString & ",", StringComparison.Ordinal) Or (" " & ClientIds).EndsWith(" " & Client.ClientId.ToString, StringComparison.Ordinal)) Then
                LBClients.Items.Add(Client, True)
            ElseIf Client.IsActive() Then
                If Appointment Is Nothing AndAlso Not Client.NoMail Then
                    LBClients.Items.Add(Client, False)
                Else
                    LBClients.Items.Add(Client, False)
                End If
            End If
        Next
        If FormType = "R" Then
            Text = "Recipients"
        ElseIf FormType = "P" Then
            LWarning.Text = "* Indicates Client does not have address"
            LWarning.Visible = True
        ElseIf FormType = "E" Then
            LWarning.Text = "* Indicates Client does not have email"
            LWarning.Visible = True
        Else
            PBCancel.Visible = False
            PBOk.Left = 50
            PBHelp.Left = PBOk.Left + PBOk.Width + 20
        End If
        ' Cleared so that OK appends only the checked ids; after Cancel, or when an Appointment is
        ' set, it stays empty.
        ClientIds = ""
        IsLoading = False
    End Sub

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        Dim Client As CClient
        If Appointment Is Nothing Then
            For Each Client In LBClients.CheckedItems
                ClientIds &= Client.ClientId.ToString & ", "
            Next
            If ClientIds.Length > 0 Then
                ' Drops the trailing ", ", so ids 3 and 12 give "3, 12".
                ClientIds = ClientIds.Substring(0, ClientIds.Length - 2)
            End If
        End If
        Me.Close()
    End Sub

    Private Sub LBClients_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles LBClients.ItemCheck
        Dim Client As CClient
        Dim iBefore As Integer = 0
        If IsLoading Then Exit Sub
        If Not Appointment Is Nothing Then
            If e.NewValue = CheckState.Unchecked Then
                ' Walks the appointment's client list until it reaches the entry with this item's
                ' id that is also in the class; iBefore is then that entry's index for
                ' RemoveClient.
                Do Until LBClients.Items(e.Index).ClientId = Appointment.Clients.GetClient(iBefore).ClientId And Appointment.IsInClass(Appointment.Clients.GetClient(iBefore))
                    iBefore += 1
                Loop
                If Appointment.GetStatus = DialogStatus.EDIT_RECURRING_DLG AndAlso MsgBox("Do you wish to remove the client from this and all future recurring appointments in this series?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then
                    ' Setting NewValue back to Checked keeps the box ticked, so nothing is
                    ' removed.
                    e.NewValue = CheckState.Checked
                    Exit Sub
                End If
                Appointment.RemoveClient(Appointment.Clients.GetClient(iBefore))
            Else
                Appointment.AddClient(LBClients.Items.Item(e.Index))
                Appointment.CheckIfPurchased(LBClients.Items.Item(e.Index), False)
            End If
        Else
            Client = CType(LBClients.Items.Item(e.Index), CClient)
            Client.GetClient()
            ' Only when no Appointment is set: ticking a NoMail client needs confirmation, and No
            ' leaves it unticked.
            If e.NewValue = CheckState.Checked And Client.NoMail Then
                If (MsgBox("This client has elected not be contacted. Do you still want to add them to the mailing list?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No) Then
                    e.NewValue = CheckState.Unchecked
                End If
            End If
        End If
    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        CancelFlag = True
        Me.Close()
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_schedule_manage.html")
    End Sub
End Class
