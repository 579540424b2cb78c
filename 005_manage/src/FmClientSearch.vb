''' <summary>
''' A client lookup dialog that builds a filtered query over the Client table from the entry boxes,
''' radio buttons and admin check box, copies the rows into GridData and binds them to GRClients.
''' DsClient keeps the latest result set in the same row order as the grid, so the select, status,
''' reassign and delete handlers first call SetRow(GRClients.Row) and then read ClientId from it.
''' Option changes rerun the search silently, while the Search button reruns it and reports an empty
''' result. The chosen client is left in the public ClientId field for the caller after Close, and
''' -1 means no client was chosen.
''' </summary>
Public Class FmClientSearch
    ''' <summary>
    ''' Holds the last ClientSearch result; the other handlers depend on its row order matching the
    ''' rows added to GridData.
    ''' </summary>
    Private DsClient As New CADORecordset
    Private GridData As New DataTable
    ''' <summary>
    ''' Set by PBSelect_Click; reset to -1 by PBCancel_Click and by a cancelled Closing event.
    ''' </summary>
    Public ClientId As Long = -1

    Private Sub FmClientSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If RBActive was not already checked, this raises RBActive_CheckedChanged, and so a
        ' search, before the explicit search at the end of Load; CBAdmin below can do the same.
        RBActive.Checked = True
        ' Both branches leave CBAdmin visible and checked; they differ only in whether
        ' PBChangeUser is shown.
        If GlobalAdmin Then
            CBAdmin.Visible = True
            CBAdmin.Checked = True
            PBChangeUser.Visible = True
        Else
            CBAdmin.Visible = True
            CBAdmin.Checked = True
            PBChangeUser.Visible = False
        End If
        ClientSearch(False)
    End Sub
    ''' <summary>
    ''' msg only decides whether an empty result shows a message box; the early Exit Function path
    ''' returns the default False.
    ''' </summary>
    Public Function ClientSearch(ByVal msg As Boolean) As Boolean
        Dim Sql As String
        Sql = "Select Practitioner_Code, ClientPTId, Name as NameVal, ClientId, DOB, Zip, "
        ' The INI flag picks the SQL dialect for the status label: CASE when the flag reads
        ' "True", iif otherwise.
        If Pic.GetIni("ElteTo", "SQLServer", Application.StartupPath & "\ElteTo.ini") = "True" Then
            Sql = Sql & "(CASE WHEN (Status='A') THEN 'Active' ELSE 'Inactive' END) as ClientStatus "
        Else
            Sql = Sql & "iif(Status='A', 'Active', 'Inactive') as ClientStatus "
        End If
        Sql = Sql & "from Client where "
        ' Single quotes are doubled so a name such as O'Brien stays inside the literal; the
        ' trailing % makes this a prefix match, so "Sm" finds "Smith".
        If Len(Trim(EnName.Text)) > 0 Then Sql = Sql & "Name like '" & Replace(Trim(EnName.Text), "'", "''") & "%' and "
        If Len(Trim(EnId.Text)) > 0 Then Sql = Sql & "ClientPTId like '" & Replace(Trim(EnId.Text), "'", "''") & "%' and "
        ' DOB must equal the typed date exactly; EnDOB_LostFocus has already rejected text that
        ' IsDate does not accept.
        If Len(Trim(EnDOB.Text)) > 0 Then Sql = Sql & "DOB = CDate('" & Replace(Trim(EnDOB.Text), "'", "''") & "') and "
        If Len(Trim(EnPhone.Text)) > 0 Then
            ' The phone filter matches the text anywhere inside a ClientLists value of list type
            ' 'P' and keeps the clients whose ClientId appears there.
            Sql = Sql & "ClientId in (Select ClientId from ClientLists where "
            Sql = Sql & "ListType = 'P' and Value1 like '%" & Replace(Trim(EnPhone.Text), "'", "''") & "%') and "
        End If
        If Len(Trim(EnZip.Text)) > 0 Then Sql = Sql & "Zip = '" & Replace(Trim(EnZip.Text), "'", "''") & "' and "
        ' RBAll adds no status condition, so clients with any status are returned.
        If RBActive.Checked Then
            Sql = Sql & "Status = 'A' and "
        ElseIf RBInactive.Checked Then
            Sql = Sql & "Status = 'I' and "
        End If
        ' With CBAdmin unchecked, only clients of the current practitioner are listed.
        If Not CBAdmin.Checked Then Sql = Sql & "Practitioner_Code = " & GlobalPractitionerCode.ToString & " and "
        ' Outside demo mode, clients with ClientId 1 or lower are never listed.
        If Not Security.Demo Then Sql = Sql & "ClientId > 1 and "
        ' Each clause ends in "and ", so cutting four characters removes the last connector:
        ' "Status = 'A' and " becomes "Status = 'A' ".
        Sql = Sql.Substring(0, Len(Sql) - 4)
        Sql = Sql & "  order by Name, ClientPTId, DOB, Zip, Status"
        DsClient.Open(Sql, DB)
        ' The columns are rebuilt on every search so the positional width settings below always
        ' match the same five columns.
        GridData.Clear()
        GridData.Columns.Clear()
        GridData.Columns.Add("Client Name")
        GridData.Columns.Add("Client Id")
        GridData.Columns.Add("Date of Birth")
        GridData.Columns.Add("Postal Code")
        GridData.Columns.Add("Status")
        ' On no match, GridData has just been cleared and is not rebound, so a grid already bound
        ' to it shows no rows after Refresh.
        If DsClient.RecordCount < 1 Then
            If msg Then MsgBox("No Clients found with this criteria.", , Security.Title)
        Else
            Dim newRow As DataRow
            While Not DsClient.EOF
                Try
                    newRow = GridData.NewRow
                    newRow("Client Name") = DsClient.Fields("NameVal").value
                    ' The grid shows the internal ClientId, not the ClientPTId that the Id box
                    ' filters on.
                    newRow("Client Id") = DsClient.Fields("ClientId").Value
                    newRow("Date of Birth") = Format(DsClient.Fields("DOB").Value, "short date")
                    newRow("Postal Code") = DsClient.Fields("Zip").Value
                    newRow("Status") = DsClient.Fields("ClientStatus").value

                    GridData.Rows.Add(newRow)
                Catch
                    ' Any failure while building a row shows the error, and End then stops the
                    ' whole application.
                    MsgBox("Err in Data Source - " & Err.Description, , Security.Title)
                    End
                End Try
                DsClient.MoveNext()
            End While
            GRClients.SetDataBinding(GridData, Nothing)
            ' Leaving here returns False and skips both the width setup and the Refresh.
            If GRClients.Columns.Count = 0 Then Exit Function
            ' Column indexes follow the order of the Add calls above: name, id, birth date, postal
            ' code, status.
            GRClients.Splits(0).DisplayColumns(0).Width = 165
            GRClients.Splits(0).DisplayColumns(1).Width = 105
            GRClients.Splits(0).DisplayColumns(2).Width = 85
            GRClients.Splits(0).DisplayColumns(3).Width = 85
            GRClients.Splits(0).DisplayColumns(4).Width = 85
        End If
        GRClients.Refresh()
        Return True
    End Function
    Private Sub RBActive_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBActive.CheckedChanged
        ClientSearch(False)
    End Sub
    Private Sub RBAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBAll.CheckedChanged
        ClientSearch(False)
    End Sub
    Private Sub RBInactive_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBInactive.CheckedChanged
        ClientSearch(False)
    End Sub
    Private Sub CBAdmin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBAdmin.CheckedChanged
        ClientSearch(False)
    End Sub
    Private Sub EnDOB_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnDOB.LostFocus
        ' An empty box is accepted; an invalid date puts focus back in the box so it can be
        ' corrected.
        If Len(Trim(EnDOB.Text)) > 0 Then
            If Not IsDate(EnDOB.Text) Then
                MsgBox("A valid date must be entered.", , Security.Title)
                EnDOB.Focus()
            Else
                EnDOB.Text = Format(EnDOB.Text, "short date")
            End If
        End If
    End Sub
    Private Sub PBSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBSearch.Click
        ClientSearch(True)
    End Sub
    Private Sub PBClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClear.Click
        GridData.Clear()
        EnName.Text = ""
        EnDOB.Text = ""
        EnId.Text = ""
        EnPhone.Text = ""
        EnZip.Text = ""
        ' If CBAdmin was checked, unchecking it raises CBAdmin_CheckedChanged, which reruns the
        ' search with the cleared filters and limits it to the current practitioner.
        CBAdmin.Checked = False
    End Sub
    Private Sub PBSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBSelect.Click
        ' The count only shows that the last search returned rows; SetRow then moves DsClient to
        ' the grid's current row index.
        If DsClient.RecordCount > 0 Then
            DsClient.SetRow(GRClients.Row)
            ClientId = DsClient.Fields("ClientId").value
            Me.Close()
        Else
            MsgBox("Search and select a Client.", , Security.Title)
        End If
    End Sub

    Private Sub GRClients_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GRClients.DoubleClick
        ' A double click behaves exactly like the Select button.
        Call PBSelect_Click(Me, Nothing)
    End Sub

    Private Sub PBDeactivate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDeactivate.Click
        Dim Sql As String
        ' The confirmation is asked before checking whether any client row exists.
        If MsgBoxResult.No = MsgBox("Are you sure you want to Deactivate this client?", MsgBoxStyle.YesNo, Security.Title) Then Exit Sub
        If DsClient.RecordCount > 0 Then
            DsClient.SetRow(GRClients.Row)
            Sql = "Update Client Set Status = 'I' where ClientId = " & DsClient.Fields("ClientId").value
            DC.Execute(Sql)
            ' The silent rerun refreshes the grid, so under the Active filter the deactivated
            ' client drops out of the list.
            ClientSearch(False)
        Else
            MsgBox("Select a Client before deactivating.", , Security.Title)
        End If
    End Sub
    Private Sub PBReactivate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBReactivate.Click
        Dim Sql As String
        ' Unlike deactivation, reactivation asks for no confirmation.
        If DsClient.RecordCount > 0 Then
            DsClient.SetRow(GRClients.Row)
            Sql = "Update Client Set Status = 'A' where ClientId = " & DsClient.Fields("ClientId").value
            DC.Execute(Sql)
            ClientSearch(False)
        Else
            MsgBox("Select a Client before activating it.", , Security.Title)
        End If
    End Sub
    Private Sub PBDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDelete.Click
        Dim Ds As New CADORecordset
        Dim Sql As String
        Dim Trans As OleDb.OleDbTransaction
        Dim HK As String

        If Not GlobalAdmin Then
            MsgBox("Only Administrators may delete Clients.", , Security.Title)
            Exit Sub
        End If
        If DsClient.RecordCount > 0 Then
            DsClient.SetRow(GRClients.Row)
            If MsgBoxResult.Yes = MsgBox("Are you sure you want to delete this Client?", MsgBoxStyle.YesNo, Security.Title) Then
                ' Only Purchases is probed before the stronger warning is shown.
                Sql = "Select * from Purchases where ClientId = " & DsClient.Fields("ClientId").value
                Ds.Open(Sql, DB)
                If Not Ds.EOF Then
                    ' Answering No here cancels the whole delete.
                    If MsgBox("This client has purchases, payments and/or invoices. If you delete them these invoices and purchases will be deleted. It is recommended that you make the client Inactive instead of deleting them. Are you sure you want to delete the client?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then Exit Sub
                End If
                Ds.Close()
                ' The deletes below all run on Trans and take effect together at Commit.
                Trans = DB.BeginTransaction
                Sql = "Delete from Purchases where ClientId = " & DsClient.Fields("ClientId").value
                DC.Execute(Sql, Trans)
                Sql = "Delete from Invoices where ClientId = " & DsClient.Fields("ClientId").value
                DC.Execute(Sql, Trans)
                Sql = "Delete from Payments where ClientId = " & DsClient.Fields("ClientId").value
                DC.Execute(Sql, Trans)
                Sql = "Delete from Client where ClientId = " & DsClient.Fields("ClientId").value
                DC.Execute(Sql, Trans)
                Sql = "Delete from MedicalHistory where ClientId = " & DsClient.Fields("ClientId").value
                DC.Execute(Sql, Trans)
                Sql = "Delete from ClientLists where ClientId = " & DsClient.Fields("ClientId").value
                DC.Execute(Sql, Trans)
                Sql = "Delete from ClientForms where ClientId = " & DsClient.Fields("ClientId").value
                DC.Execute(Sql, Trans)
                Sql = "Delete from ClientGoals where ClientId = " & DsClient.Fields("ClientId").value
                DC.Execute(Sql, Trans)
                Sql = "Delete from ClientHistory where ClientId = " & DsClient.Fields("ClientId").value
                DC.Execute(Sql, Trans)
                Sql = "Delete from ClientTests where ClientId = " & DsClient.Fields("ClientId").value
                DC.Execute(Sql, Trans)
                Sql = "Delete from AppointmentClients where ClientId = " & DsClient.Fields("ClientId").value
                DC.Execute(Sql, Trans)
                Sql = "Delete from AppointmentStatus where ClientId = " & DsClient.Fields("ClientId").value
                DC.Execute(Sql, Trans)
                ' History_Detail and Pyramids are keyed by History_Key, not ClientId, so the keys
                ' are read before the History rows themselves are deleted.
                Sql = "Select History_Key from History where ClientId = " & DsClient.Fields("ClientId").value
                Ds.Open(Sql, DB, Trans)
                HK = ""
                While Not Ds.EOF
                    ' For keys 12 and 15 this builds "12,15,"; the Substring below drops the
                    ' trailing comma, giving IN (12,15).
                    HK = HK & Ds.Fields(0).Value & ","
                    Ds.MoveNext()
                End While
                ' When the client has no History rows, this step deletes nothing from
                ' History_Detail, Pyramids or History.
                If HK <> "" Then
                    HK = HK.Substring(0, Len(HK) - 1)
                    Sql = "Delete from History_Detail where History_Key in (" & HK & ")"
                    DC.Execute(Sql, Trans)
                    Sql = "Delete from Pyramids where History_Key in (" & HK & ")"
                    DC.Execute(Sql, Trans)
                    Sql = "Delete from History where ClientId = " & DsClient.Fields("ClientId").value
                    DC.Execute(Sql, Trans)
                End If
                Ds.Close()
                Trans.Commit()
                ' Photo files are removed only after the commit and are named by prefix plus
                ' ClientId under PicPath, for example Face42.jpg; Dir returns "" for a missing
                ' file, so Kill runs only on files that exist.
                If Dir(PicPath & "Face" & DsClient.Fields("ClientId").value & ".jpg") <> "" Then
                    Kill(PicPath & "Face" & DsClient.Fields("ClientId").value & ".jpg")
                End If
                If Dir(PicPath & "Before" & DsClient.Fields("ClientId").value & ".jpg") <> "" Then
                    Kill(PicPath & "Before" & DsClient.Fields("ClientId").value & ".jpg")
                End If
                If Dir(PicPath & "After" & DsClient.Fields("ClientId").value & ".jpg") <> "" Then
                    Kill(PicPath & "After" & DsClient.Fields("ClientId").value & ".jpg")
                End If
                ' The client rows were already deleted, so this silent rerun just drops the client
                ' from the grid.
                ClientSearch(False)
                Exit Sub
            End If
        End If
        ' This message is reached when there are no rows and also when the user declines the first
        ' delete prompt.
        MsgBox("Select a Client before deleting.", , Security.Title)
    End Sub

    Private Sub PBChangeUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBChangeUser.Click
        Dim P As New FmChangeUser
        Dim Sql As String

        If Security.Demo Then
            MsgBox("Trainer may not be changed in Demonstration mode.", , Security.Title)
            Exit Sub
        End If
        If DsClient.RecordCount < 1 Then
            MsgBox("Select a Client.", , Security.Title)
            Exit Sub
        Else
            DsClient.SetRow(GRClients.Row)
            P.ShowDialog()
            ' A PractitionerId of -1 from FmChangeUser is treated as no choice, and nothing is
            ' updated.
            If P.PractitionerId <> -1 Then
                Sql = "Update Client Set Practitioner_Code = " & P.PractitionerId
                Sql = Sql & " where ClientId = " & DsClient.Fields("ClientId").value
                DC.Execute(Sql)
                ' This reruns the search through PBSearch_Click, so unlike the other handlers an
                ' empty result shows the no-clients message.
                Call PBSearch_Click(Me, Nothing)
            End If
        End If
    End Sub

    Private Sub PBCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        ClientId = -1
        Me.Close()
    End Sub

    Private Sub FmClientSearch_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' A cancelled close clears ClientId, so the caller does not see a choice.
        If e.Cancel = True Then ClientId = -1
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_clientmgmt_database.html#edit")
    End Sub
End Class
