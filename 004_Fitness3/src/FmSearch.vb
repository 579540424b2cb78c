' A client lookup dialog that filters the Client table, shows the matches in GRClient and hands
' the chosen client back to its caller. ClientSearch builds one SQL query from the filter fields
' and reopens DsClient, whose DataTable the grid was bound to in Load. The radio buttons, the
' admin checkbox and the status, practitioner and delete buttons each rerun ClientSearch
' afterwards, so the grid shows the changed rows. A successful select stores a CClient in Client,
' sets OpenClient in the database, clears CancelFlag and closes; the caller reads both fields once
' the form has closed.
Option Strict Off
Option Explicit On
Imports Infragistics.Win.UltraWinGrid
Friend Class FmSearch
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Holds the search results; the grid is bound to its DataTable only once, in Load, and every
	''' search reopens this same recordset.
	''' </summary>
	Dim DsClient As CADORecordset = New CADORecordset
	Dim DsClientCategories As CADORecordset = New CADORecordset
  	''' <summary>
  	''' Stays True unless PBSelect_Click succeeds, so closing by Cancel or the window frame leaves
  	''' it True and Client Nothing.
  	''' </summary>
  	Public CancelFlag As Boolean = True
  	Public Client As CClient = Nothing
	
	Private Sub FmSearch_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Status filter defaults to Active; the admin-only controls are hidden for everyone else.
        RBActive.Checked = True
        If Security.IsAdmin Then
            CBAdmin.Visible = True
            PBPractitioner.Visible = True
        Else
            CBAdmin.Visible = False
            PBPractitioner.Visible = False
        End If

        GRClient.SetDataBinding(DsClient.DataTable, Nothing)

        Dim SQL As String

        ' The union adds a '<None>' row with Code 0 and ListOrder -1, so ordering by ListOrder
        ' puts it first. ClientSearch treats index 0 as no category filter. That row appears once
        ' for each ListCode row matching ListCode = 0 and Code = 1.
        SQL = "Select Code, Description, ListOrder from ListCode where ListCode = 37 Union All "
        SQL = SQL & "Select 0 as Code, '<None>' as Description, -1 as ListOrder from ListCode where ListCode = 0 and Code = 1 order by ListOrder"

        DsClientCategories.Open(SQL, DB)
        CmGroup.DataSource = DsClientCategories.DataTable
        CmGroup.DisplayMember = "Description"
        CmGroup.SelectedIndex = 0

    End Sub
	
    ''' <summary>
    ''' Each optional clause ends in " and ", so before the last step the text ends in either "
    ''' where " (no criteria) or a trailing " and ". The last step then either trims that ending or
    ''' completes it with the practitioner condition. msg only controls the no-results message, and
    ''' the function always returns True.
    ''' </summary>
    Public Function ClientSearch(ByRef msg As Boolean) As Boolean

        Dim SQL As String
        Dim DR As DataRowView

        SQL = "Select Practitioner_Code, Name, ClientPTId, iif(Status='A', 'Active', 'Inactive') as " & _
          "CalcStatus, Zip, DOB, ClientId, OpenClient from Client where "
        ' Inputs are trimmed and single quotes doubled so a typed quote stays inside the literal;
        ' the trailing % makes a prefix match, e.g. "Smi" matches "Smith".
        If Len(Trim(EnName.Text)) > 0 Then
            SQL = SQL & "Name like '" & Replace(Trim(EnName.Text), "'", "''") & "%' and "
        End If
        If Len(Trim(EnId.Text)) > 0 Then
            SQL = SQL & "ClientPTId like '" & Replace(Trim(EnId.Text), "'", "''") & "%' and "
        End If
        If IsDate(EnDOB.Value) Then
            ' The date is written month/day/year in US format between # delimiters whatever the
            ' machine culture, e.g. 7 March 1980 becomes #03/07/1980#.
            SQL = SQL & "DOB = #" & CDate(EnDOB.Value).ToString("MM/dd/yyyy", Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# and "
        End If
        If Len(Trim(EnPhone.Text)) > 0 Then
            ' Phone numbers live in ClientLists rows of ListType 'P'; the subquery matches the
            ' text anywhere in Value1.
            SQL = SQL & "ClientId in (Select ClientId from ClientLists where "
            SQL = SQL & "ListType = 'P' and Value1 like '%" & Replace(Trim(EnPhone.Text), "'", "''") & "%') and "
        End If
        If Len(Trim(EnZip.Text)) > 0 Then
            SQL = SQL & "Zip = '" & Replace(Trim(EnZip.Text), "'", "''") & "' and "
        End If
        ' The chosen code is tested against all six category columns, e.g. Code 12 gives
        ' (CategoryId1 = 12 or ... or CategoryId6 = 12).
        If CmGroup.SelectedIndex > 0 Then
            DR = CmGroup.SelectedItem
            SQL = SQL & "(CategoryId1 = " & DR.Item("Code").ToString & " or "
            SQL = SQL & "CategoryId2 = " & DR.Item("Code").ToString & " or "
            SQL = SQL & "CategoryId3 = " & DR.Item("Code").ToString & " or "
            SQL = SQL & "CategoryId4 = " & DR.Item("Code").ToString & " or "
            SQL = SQL & "CategoryId5 = " & DR.Item("Code").ToString & " or "
            SQL = SQL & "CategoryId6 = " & DR.Item("Code").ToString & ") and "
        End If
        ' With RBAll checked no status clause is added.
        If RBActive.Checked Then
            SQL = SQL & "Status = 'A' and "
        ElseIf RBInactive.Checked Then
            SQL = SQL & "Status = 'I' and "
        End If
        If CBAdmin.Checked Then
            ' Removing 6 characters from "... from Client where " leaves "... from Client ";
            ' removing 4 from "Status = 'A' and " leaves "Status = 'A' ".
            If SQL.EndsWith(" where ") Then
                SQL = Strings.Left(SQL, Len(SQL) - 6) 'no criteria, get rid of the where
            Else
                SQL = Strings.Left(SQL, Len(SQL) - 4) 'get rid of the and
            End If
        Else
            ' The practitioner condition closes the dangling where or and, e.g. "where Status =
            ' 'A' and Practitioner_Code = 5", limiting non-admin searches to the user's own
            ' clients.
            SQL = SQL & "Practitioner_Code = " & Security.PractitionerCode
        End If
        SQL = SQL & "  order by Name, ClientPTId, DOB, Zip, Status"

        DsClient.Open(SQL, DB)

        ' EOF straight after Open means the query returned no rows.
        If DsClient.EOF Then
            If msg Then
                MsgBox("No Clients found with this criteria.", MsgBoxStyle.OkOnly, Security.Title)
            End If
        End If
        ClientSearch = True

    End Function
	
	Private Sub CBAdmin_Checked(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CBAdmin.CheckedChanged
		
		' Unchecking the box here raises CheckedChanged again; that second call takes the Else
		' branch, so a search still runs.
		If Not Security.IsAdmin And CBAdmin.Checked Then 
			MsgBox("Only Administrative Users may view all clients.",  MsgBoxStyle.OkOnly , Security.Title)
			CBAdmin.Checked = False
		Else
			ClientSearch(False)
		End If
	End Sub
	
    Private Sub GRClient_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GRClient.DoubleClickRow
        ' Double-clicking a row goes through the same checks as the Select button.
        PBSelect_Click(Me, Nothing)
    End Sub

	
	Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
		Me.Close()
	End Sub
	
	''' <summary>
	''' The group combo and status radios are not reset. Setting CBAdmin to False can trigger a
	''' search through its handler, and DsClient.Clear afterwards empties the grid.
	''' </summary>
	Private Sub PBClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBClear.Click
		EnName.Text = ""
		EnDOB.Text = ""
		EnId.Text = ""
		EnPhone.Text = ""
		EnZip.Text = ""
		CBAdmin.Checked = False
		DsClient.Clear()
	End Sub
	
	Private Sub PBDeactivate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDeactivate.Click
		
		If Not GRClient.ActiveRow Is Nothing Then 
			If MsgBoxResult.No = MsgBox("Are you sure you want to Deactivate this client?", MsgBoxStyle.YesNo, Security.Title) Then Exit Sub
            ' Only the status changes; the refresh drops the row from view when the Active filter
            ' is on.
            Dim SQL As String = "Update Client Set Status = 'I' where ClientId = " & GRClient.ActiveRow.Cells("ClientId").Value.ToString
		    DC.Execute(SQL)
		    ClientSearch(False)
		Else
			MsgBox("Select a Client before deactivating.",  MsgBoxStyle.OkOnly , Security.Title)
		End If
	End Sub
	
	''' <summary>
	''' All deletes run in one transaction on DB. Child rows are removed by ClientId, and history
	''' rows are handled last because their detail tables are keyed by History_Key.
	''' </summary>
	Private Sub PBDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDelete.Click
		
        Dim DT As CADORecordset = New CADORecordset
        Dim SQL As String
        Dim IdList As String
        Dim tX As System.Data.OleDb.OleDbTransaction


		If Not Security.IsAdmin Then 
			MsgBox("Only Administrators may delete Clients.",  MsgBoxStyle.OkOnly , Security.Title)
		Else
			If Not GRClient.ActiveRow Is Nothing Then 
				If MsgBoxResult.Yes = MsgBox("Are you sure you want to delete this Client?", MsgBoxStyle.YesNo, Security.Title) Then 
                    'delete the client
                    tX = DB.BeginTransaction()
                    SQL = "Delete from Client where ClientId = " & GRClient.ActiveRow.Cells("ClientId").Value.ToString
                    DC.Execute(SQL, tX)

                    SQL = "Delete from MedicalHistory where ClientId = " & GRClient.ActiveRow.Cells("ClientId").Value.ToString
                    DC.Execute(SQL, tX)

                    SQL = "Delete from ClientLists where ClientId = " & GRClient.ActiveRow.Cells("ClientId").Value.ToString
                    DC.Execute(SQL, tX)

                    SQL = "Delete from ClientForms where ClientId = " & GRClient.ActiveRow.Cells("ClientId").Value.ToString
                    DC.Execute(SQL, tX)

                    SQL = "Delete from ClientGoals where ClientId = " & GRClient.ActiveRow.Cells("ClientId").Value.ToString
                    DC.Execute(SQL, tX)

                    SQL = "Delete from ClientHistory where ClientId = " & GRClient.ActiveRow.Cells("ClientId").Value.ToString
                    DC.Execute(SQL, tX)

                    SQL = "Delete from ClientTests where ClientId = " & GRClient.ActiveRow.Cells("ClientId").Value.ToString
                    DC.Execute(SQL, tX)

                    ' The History keys are read inside the same transaction before any History row
                    ' is deleted, since History_Detail and Pyramids can only be found through
                    ' them.
                    SQL = "Select History_Key from History where ClientId = " & GRClient.ActiveRow.Cells("ClientId").Value.ToString
                    DT.Open(SQL, DB, tX)

                    ' Builds a comma list, e.g. keys 4 and 9 give "4,9," and then "4,9" once the
                    ' last comma is cut. With no keys the three history deletes are skipped.
                    IdList = ""
                    While Not DT.EOF
                        IdList = IdList & DT.Fields(0).Value & ","
                        DT.MoveNext()
                    End While
                    If IdList <> "" Then
                        IdList = IdList.Substring(0, Len(IdList) - 1)

                        SQL = "Delete from History_Detail where History_Key in (" & IdList & ")"
                        DC.Execute(SQL, tX)

                        SQL = "Delete from Pyramids where History_Key in (" & IdList & ")"
                        DC.Execute(SQL, tX)

                        SQL = "Delete from History where ClientId = " & GRClient.ActiveRow.Cells("ClientId").Value.ToString
                        DC.Execute(SQL, tX)

                    End If
                    DT.Close()
                    tX.Commit()
                    ' Clears the main form's current client after the delete.
                    FMain.Client = Nothing
                    ClientSearch(False)
                Else
                    Exit Sub
                End If
            Else
                MsgBox("Select a Client before deleting.", MsgBoxStyle.OkOnly, Security.Title)
                Exit Sub
            End If
        End If

	End Sub
	
	Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
		
		AppHelp(Me, "SearchClient.htm", "B")
		
	End Sub
	
	Private Sub PBPractitioner_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBPractitioner.Click
		 Dim Form As FmPractitionerList = New FmPractitionerList
		 Dim SQL As String
		 
		 ' Reassignment is refused in demo mode and needs a selected row.
		 If Security.Demo Then 
			 MsgBox("User may not be changed in Demonstration mode.",  MsgBoxStyle.OkOnly , Security.Title)
			 Exit Sub
		 End If
		
		If GRClient.ActiveRow Is Nothing Then 
			MsgBox("Select a Client.",  MsgBoxStyle.OkOnly , Security.Title)
			Exit Sub
		End If
		
		Form.ShowDialog(Me)
		
		 ' A value of -1 or less from the practitioner dialog leaves the client unchanged;
		 ' otherwise the row is reassigned and the grid refreshed.
		 If Form.Practitioner_Code > - 1 Then 
			 SQL = "Update Client Set Practitioner_Code = " & Form.Practitioner_Code.ToString & " where "
			 SQL = SQL & "ClientId = " & GRClient.ActiveRow.Cells("ClientId").Value.ToString
			 DC.Execute(SQL)
			 ClientSearch(False)
		End If
		
	End Sub
	
	Private Sub PBReactivate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBReactivate.Click
		
		If Not GRClient.ActiveRow Is Nothing Then 
            ' Sets the status back to 'A', then refreshes.
            Dim SQL As String = "Update Client Set Status = 'A' where ClientId = " & GRClient.ActiveRow.Cells("ClientId").Value.ToString
			DC.Execute(SQL)
			ClientSearch(False)
		Else
			MsgBox("Select a Client before activating it.",  MsgBoxStyle.OkOnly , Security.Title)
		End If
	End Sub
	
	Private Sub PBSearch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBSearch.Click
		ClientSearch(True)
	End Sub
	
	Private Sub PBSelect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBSelect.Click

		If Not GRClient.ActiveRow Is Nothing Then 
			' Non-admins may only select their own clients; admins may select any client.
			If GRClient.ActiveRow.Cells("Practitioner_Code").Value <> Security.PractitionerCode And Not Security.IsAdmin Then 
				MsgBox("The client must be reassigned to the user before selecting. Push the Change User button to accomplish this task.",  MsgBoxStyle.OkOnly , Security.Title)
			Else
				Client = New CClient(GRClient.ActiveRow.Cells("ClientId").Value)
                ' The OpenClient flag is set in the database before the dialog closes with
                ' CancelFlag False.
                DC.Execute("Update Client Set OpenClient = True where ClientId = " & GRClient.ActiveRow.Cells("ClientId").Value.ToString)
				CancelFlag = False 
				Me.Close()
			End If
		Else
			MsgBox("Search and select a Client.",  MsgBoxStyle.OkOnly , Security.Title)
		End If
	End Sub
	
	Private Sub RBActive_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBActive.CheckedChanged
		' CheckedChanged fires on the radio losing its check as well as the one gaining it; this
		' guard makes only the newly checked one search.
		If Not eventSender.Checked Then Exit Sub
		ClientSearch(False)
	End Sub
	
	Private Sub RBAll_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBAll.CheckedChanged
		If Not eventSender.Checked Then Exit Sub
		ClientSearch(False)
	End Sub
	
	Private Sub RBInactive_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBInactive.CheckedChanged
		If Not eventSender.Checked Then Exit Sub
		ClientSearch(False)
	End Sub
End Class
