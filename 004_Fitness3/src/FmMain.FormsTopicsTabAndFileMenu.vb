' Event handlers for the main form's Forms grid (GRForms), Topics grid (GRTopics) and file menu.
' GetClientHandouts fills GRTopics with every handout, joined to the current client's ClientForms
' rows. Ticking Given or Complete in either grid updates the bound row, and AfterRowUpdate writes
' the Topics row back to ClientForms by deleting and re-inserting it. The Print, Email, View and
' Export buttons on each tab all start from the grid's ActiveRow. Print, Email and Export are
' refused in a demo copy. The Backup and Restore menu items only record the chosen file with
' SetReg and ask the user to restart.
Option Strict Off
Option Explicit On

#Region "Imports"
Imports VB = Microsoft.VisualBasic
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
#End Region

Partial Public Class FmMain
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

#Region "Properties"
#End Region


#Region "Event Procedures"


    ''' <summary>
    ''' Keeps Given, Complete and GivenDate consistent on the underlying DataRowView, comparing the
    ''' cell's text with "True" and "False". For example, ticking Complete on a row whose Given is
    ''' unticked sets Given to True and GivenDate to today. Unticking Complete clears GivenDate but
    ''' leaves Given ticked. Unticking Given clears both Complete and GivenDate.
    ''' </summary>
    Private Sub GRForms_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GRForms.CellChange
        '  Relay any changes that occur to the pass component bound in the Cell
        Dim Row As System.Data.DataRowView
        Row = e.Cell.Row.ListObject
        If e.Cell.Column.Key = "Complete" And e.Cell.Text = "True" And e.Cell.Row.Cells("Given").Text <> "True" Then
            Row("Given") = True
        End If
        If e.Cell.Column.Key = "Complete" Then
            If e.Cell.Text = "True" Then
                Row("GivenDate") = Now.Date
            Else
                Row("GivenDate") = System.DBNull.Value
            End If
        End If
        If e.Cell.Column.Key = "Given" And e.Cell.Text = "False" Then
            Row("Complete") = False
            Row("GivenDate") = System.DBNull.Value
        End If
        ' The three values were written to the DataRowView, not through the cells, so each cell is
        ' refreshed to show them.
        e.Cell.Row.Cells("GivenDate").Refresh()
        e.Cell.Row.Cells("Given").Refresh()
        e.Cell.Row.Cells("Complete").Refresh()

    End Sub
	''' <summary>
	''' A demo copy is checked before the selection. CreateControl creates the handle of a
	''' TextControl that is never placed on a form, and then Load fills it from the row's FormFile
	''' plus ".tx" under PicPath. Print gets an empty path here, while the export handlers pass the
	''' chosen file name in the same position.
	''' </summary>
	Private Sub PBPrintForm_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles PBPrintForm.Click
        '  Print the selected document
        Dim Form As CTopic
        Dim Topic As New TXTextControl.TextControl
        If Security.Demo Then
            MsgBox("Forms may not be printed from the Demonstration Copy. Please contact " & GetReg("Supplier", "Sample Vendor Co.") & " at " & GetReg("SupplierPhone", "(800)555-0100") & " to purchase " & Security.Title & ".", MsgBoxStyle.OkOnly, Security.Title)
        Else
            If GRForms.ActiveRow Is Nothing Then
                MsgBox("A Topic must be selected to print.")
            Else
                Form = New CTopic(GRForms.ActiveRow.Cells("FormId").Value, GRForms.ActiveRow.Cells("FormCode").Value)
                Topic.CreateControl()
                Topic.Load(PicPath & GRForms.ActiveRow.Cells("FormFile").Value & ".tx", TXTextControl.StreamType.RichTextFormat)
                Form.Print(False, Topic, "")
            End If
        End If

    End Sub

    ''' <summary>
    ''' The dialog gets the row's FormId and FormCode, the EmailFrom value from GetReg and the
    ''' client's address, and it does the sending itself.
    ''' </summary>
    Private Sub PBEmailForm_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles PBEmailForm.Click
        '  Email the selected document
        Dim mail As New FmEmail
        If Security.Demo Then
            MsgBox("Forms may not be emailed from the Demonstration Copy. Please contact " & GetReg("Supplier", "Sample Vendor Co.") & " at " & GetReg("SupplierPhone", "(800)555-0100") & " to purchase " & Security.Title & ".", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf GRForms.ActiveRow Is Nothing Then
            MsgBox("Select a Form to email it.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            mail.FormId = GRForms.ActiveRow.Cells("FormId").Value
            mail.FormCode = GRForms.ActiveRow.Cells("FormCode").Value
            mail.FromEmail = GetReg("EmailFrom", "")
            mail.ClientEmail = Client.GetEmail()
            mail.ShowDialog(Me)
        End If

    End Sub

	''' <summary>
	''' Viewing needs no demo check. The dialog is modal, so GetClientForms reloads the grid only
	''' after the editor closes, picking up any change made there.
	''' </summary>
	Private Sub PBViewForm_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles PBViewForm.Click
		'  Open the document for editing purposes
		Dim FrmEd As New FmPatEd
		If GRForms.ActiveRow Is Nothing Then
			MsgBox("Select a Form to view it.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
        FrmEd.FileName = GRForms.ActiveRow.Cells("FormFile").Value
        FrmEd.FormId = GRForms.ActiveRow.Cells("FormId").Value
        FrmEd.FormCode = GRForms.ActiveRow.Cells("FormCode").Value
		FrmEd.ShowDialog(Me)
		GetClientForms()
	End Sub

    ''' <summary>
    ''' Unlike printing, the selection is checked before the demo flag. The document is loaded from
    ''' Form.FileName rather than the grid's FormFile cell. The default file name is the form's
    ''' Description plus ".pdf".
    ''' </summary>
    Private Sub PBExportForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBExportForm.Click
        '  Export the Form in PDF format
        Dim Form As CTopic
        Dim Topic As TXTextControl.TextControl
        Dim Dlg As SaveFileDialog
        If GRForms.ActiveRow Is Nothing Then
            MsgBox("Select a Form to export it.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        If Security.Demo Then
            MsgBox("Forms may not be exported from the Demonstration Copy. Please contact " & GetReg("Supplier", "Sample Vendor Co.") & " at " & GetReg("SupplierPhone", "(800)555-0100") & " to purchase " & Security.Title & ".", MsgBoxStyle.OkOnly, Security.Title)
        Else
            Topic = New TXTextControl.TextControl
            Form = New CTopic(GRForms.ActiveRow.Cells("FormId").Value, GRForms.ActiveRow.Cells("FormCode").Value)
            Dlg = New SaveFileDialog()
            Dlg.CheckPathExists = True
            Dlg.AddExtension = True
            Dlg.DefaultExt = ".pdf"
            Dlg.FileName = Form.Description & ".pdf"
            Dlg.Filter = "PDF Files (*.pdf)|.pdf"
            Dlg.OverwritePrompt = True
            Dlg.Title = "Specify where to save the exported Form:"
            Dlg.ValidateNames = True
            ' Cancelling leaves before the wait cursor is set, so there is nothing to restore.
            If Dlg.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Cursor.Current = Cursors.WaitCursor
            Topic.CreateControl()
            Topic.Load(PicPath & Form.FileName & ".tx", TXTextControl.StreamType.RichTextFormat)
            Form.Print(False, Topic, Dlg.FileName)
            Cursor.Current = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' The RIGHT JOIN keeps every Forms row of type 'H' even when this client has no ClientForms
    ''' row. Such rows come back with null GivenDate, Given and Complete. The ClientId test sits
    ''' inside the ON clause for that reason: in the WHERE clause it would drop the unmatched forms.
    ''' The module checks narrow the list by NutFlag. If GetModule(17) is False only NutFlag False
    ''' rows remain, and if GetModule(15) is False only True rows remain. With both False, the two
    ''' conditions together return no rows. The function always returns True.
    ''' </summary>
    Public Function GetClientHandouts() As Boolean
		Dim Sql As String
		Sql = "SELECT Forms.FormId, Forms.FormCode, Forms.FormType, Forms.FormName, Forms.FormFile, "
		Sql = Sql & "ClientForms.GivenDate, ClientForms.Given, ClientForms.Complete, ClientId "
		Sql = Sql & "FROM ClientForms RIGHT JOIN Forms ON (ClientForms.FormId = "
		Sql = Sql & "Forms.FormId and ClientId = " & Client.ClientId & ") WHERE "
		Sql = Sql & "FormType = 'H' "
		If Security.GetModule(17) = False Then
			Sql = Sql & "and NutFlag = False "
		End If
		If Security.GetModule(15) = False Then
			Sql = Sql & "and NutFlag = True "
		End If
		Sql = Sql & "order by Forms.FormName"
		DsHandouts.Open(Sql, DB)
		' The grid is bound only the first time. Later calls reopen DsHandouts without assigning
		' DataSource again.
		If GRTopics.DataSource Is Nothing Then
            GRTopics.DataSource = DsHandouts.DataTable
        End If
        ' FormName can be activated for selection but not edited.
        GRTopics.DisplayLayout.Bands(0).Columns("FormName").CellActivation = Activation.ActivateOnly
		GetClientHandouts = True
	End Function

    ''' <summary>
    ''' A GivenDate of 1/1/1900 is shown as an empty cell. Update then commits the change through
    ''' the grid's row update, so AfterRowUpdate runs for that row. If Given is True, it writes
    ''' 1/1/1900 again, because the date is now null.
    ''' </summary>
    Private Sub GRTopics_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GRTopics.InitializeRow
        If Not IsDBNull(e.Row.Cells("GivenDate").Value) Then
            If e.Row.Cells("GivenDate").Value = CDate("1/1/1900") Then
                e.Row.Cells("GivenDate").Value = System.DBNull.Value
                e.Row.Update()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves one Topics row into ClientForms. Any existing record for this client, FormId and
    ''' FormCode is deleted first, so an edit never leaves two records. A new record is inserted
    ''' only while Given is True, so unticking Given simply removes the record. FormCode has its
    ''' single quotes doubled before it goes into the SQL text.
    ''' </summary>
    Private Sub GRTopics_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles GRTopics.AfterRowUpdate

        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim Sql As String

        row = e.Row
        Sql = "Delete from ClientForms where ClientId = " & Client.ClientId.ToString & " and FormId = "
        Sql += row.Cells("FormId").Value.ToString & " and FormCode = '" & Replace(row.Cells("FormCode").Value & "", "'", "''") & "' "
        DC.Execute(Sql)
        If row.Cells("Given").Text = "True" Then
            Sql = "Insert into ClientForms (ClientId, FormId, FormCode, Given, GivenDate, Complete) Values ("
            Sql = Sql & Client.ClientId.ToString & ", " & row.Cells("FormId").Value.ToString & ", '"
            ' The date goes between # delimiters, formatted month-first with the en-US culture
            ' whatever the machine's culture. For example, 3 February 2024 becomes #02/03/2024#. A
            ' null GivenDate is written as #1/1/1900#, which InitializeRow clears again on
            ' display.
            Sql += Replace(row.Cells("FormCode").Value & "", "'", "''") & "', True, #" & If(IsDBNull(row.Cells("GivenDate").Value), "1/1/1900", CDate(row.Cells("GivenDate").Value).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat)) & "#, "
            ' Complete is written as the SQL boolean literal: False unless its cell says True (a
            ' topic never given has no Complete).
            Sql = Sql & (row.Cells("Complete").Text = "True").ToString & ")"
            DC.Execute(Sql)
        End If

    End Sub
    ''' <summary>
    ''' This is the same flow as PBEmailForm_Click, taken from the Topics grid's active row.
    ''' </summary>
    Private Sub PBEmailTopic_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles PBEmailTopic.Click
        '  Email the selected document
        Dim mail As New FmEmail

        If Security.Demo Then
            MsgBox("Topics may not be emailed from the Demonstration Copy. Please contact " & GetReg("Supplier", "Sample Vendor Co.") & " at " & GetReg("SupplierPhone", "(800)555-0100") & " to purchase " & Security.Title & ".", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf GRTopics.ActiveRow Is Nothing Then
            MsgBox("Select a Topic to email it.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            mail.FormId = GRTopics.ActiveRow.Cells("FormId").Value
            mail.FormCode = GRTopics.ActiveRow.Cells("FormCode").Value
            mail.FromEmail = GetReg("EmailFrom", "")
            mail.ClientEmail = Client.GetEmail()
            mail.ShowDialog(Me)
        End If

    End Sub

	''' <summary>
	''' This is the same flow as PBPrintForm_Click, with the demo check first and then the GRTopics
	''' selection and its FormFile cell.
	''' </summary>
	Private Sub PBPrintTopic_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles PBPrintTopic.Click
		'  Print the selected document
        Dim Form As CTopic
        Dim Topic As New TXTextControl.TextControl

		If Security.Demo Then
			MsgBox("Topics may not be printed from the Demonstration Copy. Please contact " & GetReg("Supplier", "Sample Vendor Co.") & " at " & GetReg("SupplierPhone", "(800)555-0100") & " to purchase " & Security.Title & ".", MsgBoxStyle.OkOnly, Security.Title)
		Else
			If GRTopics.ActiveRow Is Nothing Then
				MsgBox("A Topic must be selected to print.")
			Else
                Form = New CTopic(GRTopics.ActiveRow.Cells("FormId").Value, GRTopics.ActiveRow.Cells("FormCode").Value)
                Topic.CreateControl()
                Topic.Load(PicPath & GRTopics.ActiveRow.Cells("FormFile").Value & ".tx", TXTextControl.StreamType.RichTextFormat)
                Form.Print(False, Topic, "")
			End If
		End If

	End Sub

	''' <summary>
	''' After the modal editor closes, GetClientHandouts reruns the join so the Topics grid shows
	''' current data.
	''' </summary>
	Private Sub PBViewTopic_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles PBViewTopic.Click
		'  Open the document for editing purposes
		Dim FrmEd As New FmPatEd
		If GRTopics.ActiveRow Is Nothing Then
			MsgBox("Select a Topic to view it.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
        FrmEd.FormId = GRTopics.ActiveRow.Cells("FormId").Value
        FrmEd.FormCode = GRTopics.ActiveRow.Cells("FormCode").Value
        FrmEd.FileName = GRTopics.ActiveRow.Cells("FormFile").Value
		FrmEd.ShowDialog(Me)
		GetClientHandouts()
	End Sub

    ''' <summary>
    ''' The selection check comes before the demo check, and the document is loaded from
    ''' CTopic.FileName, as in PBExportForm_Click.
    ''' </summary>
    Private Sub PBExportTopic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBExportTopic.Click
        '  Export the Form in PDF format
        Dim Form As CTopic
        Dim Topic As TXTextControl.TextControl
        Dim Dlg As SaveFileDialog
        If GRTopics.ActiveRow Is Nothing Then
            MsgBox("Select a Topic to export it.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        If Security.Demo Then
            MsgBox("Topics may not be exported from the Demonstration Copy. Please contact " & GetReg("Supplier", "Sample Vendor Co.") & " at " & GetReg("SupplierPhone", "(800)555-0100") & " to purchase " & Security.Title & ".", MsgBoxStyle.OkOnly, Security.Title)
        Else
            Topic = New TXTextControl.TextControl
            Form = New CTopic(GRTopics.ActiveRow.Cells("FormId").Value, GRTopics.ActiveRow.Cells("FormCode").Value)
            Dlg = New SaveFileDialog()
            Dlg.CheckPathExists = True
            Dlg.AddExtension = True
            Dlg.DefaultExt = ".pdf"
            Dlg.FileName = Form.Description & ".pdf"
            Dlg.Filter = "PDF Files (*.pdf)|.pdf"
            Dlg.OverwritePrompt = True
            Dlg.Title = "Specify where to save the exported Topic:"
            Dlg.ValidateNames = True
            If Dlg.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Cursor.Current = Cursors.WaitCursor
            Topic.CreateControl()
            Topic.Load(PicPath & Form.FileName & ".tx", TXTextControl.StreamType.RichTextFormat)
            Form.Print(False, Topic, Dlg.FileName)
            Cursor.Current = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' GivenDate cannot be entered unless Given is ticked. A date on an ungiven topic would be lost
    ''' anyway, since AfterRowUpdate inserts a record only when Given is True.
    ''' </summary>
    Private Sub GRTopics_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles GRTopics.BeforeCellActivate

        If e.Cell.Column.Key = "GivenDate" AndAlso e.Cell.Row.Cells("Given").Text <> "True" Then
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Topics have no rule linking Complete to Given here. Ticking Given stamps today's date, and
    ''' unticking it clears the date. The Complete cell is only read later, when AfterRowUpdate
    ''' writes the row.
    ''' </summary>
    Private Sub GRTopics_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GRTopics.CellChange
        '  Relay any changes that occur to the pass component bound in the Cell
        Dim Row As System.Data.DataRowView
        Row = e.Cell.Row.ListObject
        If e.Cell.Column.Key = "Given" Then
            If e.Cell.Text = "True" Then
                Row("GivenDate") = Now.Date
            Else
                Row("GivenDate") = System.DBNull.Value
            End If
        End If
        e.Cell.Row.Cells("GivenDate").Refresh()
        e.Cell.Row.Cells("Given").Refresh()

    End Sub
	''' <summary>
	''' Opens the Forms.htm help page through AppHelp with the "F" argument.
	''' </summary>
	Private Sub PBHelpForms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelpForms.Click
		AppHelp(Me, "Forms.htm", "F")

	End Sub
	''' <summary>
	''' Sets Logout and shows FStart before closing this form. ABLogout_Click does exactly the same.
	''' </summary>
	Private Sub ABLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABLogin.Click
		Logout = True
		FStart.Show()
		Me.Close()
	End Sub
	Private Sub ABLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABLogout.Click
		Logout = True
		FStart.Show()
		Me.Close()
	End Sub
	''' <summary>
	''' No copy is made here. The chosen path and the current time are stored with SetReg, and the
	''' message tells the user to restart for the backup to happen. The starting folder is the
	''' executable path with its last 12 characters cut off, followed by "backup".
	''' </summary>
	Private Sub ABBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABBackup.Click
		Dim Dlg As New SaveFileDialog

		Dlg.Title = "Please select the directory to backup to."
		Dlg.InitialDirectory = Mid(Application.ExecutablePath, 1, Len(Application.ExecutablePath) - 12) & "backup"
		Dlg.CheckPathExists = True
		Dlg.FileName = "Backup.mdb"
		Dlg.Filter = "MDB(*.mdb)|*.mdb"
		' Only OK stores anything. Cancelling leaves the registry values as they were.
		If Dlg.ShowDialog(Me) = DialogResult.OK Then
			MsgBox("Please restart " & Security.Title & " in order to backup the database.  The database will be backed up as '" & Dlg.FileName & "'. You may backup this file on a cd or disk to remove the backup from the machine.")
			SetReg("Backup", CStr(Now))
			SetReg("BackupDir", Dlg.FileName)
		End If
	End Sub
	''' <summary>
	''' Like Backup, this only records the request: Restore is set to "True" and RestoreDir to the
	''' chosen file, for a restart to act on.
	''' </summary>
	Private Sub ABRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABRestore.Click
		Dim Dlg As New OpenFileDialog
		Dim MB As Integer

		Dlg.Title = "Please select the directory to restore from."
		Dlg.InitialDirectory = Mid(Application.ExecutablePath, 1, Len(Application.ExecutablePath) - 12) & "backup"
		Dlg.CheckFileExists = True
		Dlg.FileName = "Backup.mdb"
		Dlg.Filter = "MDB(*.mdb)|*.mdb"
		If Dlg.ShowDialog(Me) = DialogResult.OK Then
			MB = MsgBox("Are you sure that you wish to restore your backup? You will lose all data entered since you made the backup.", MsgBoxStyle.YesNoCancel, Security.Title)
			' 6 is the Yes result of MsgBox, so No and Cancel both leave nothing recorded.
			If MB = 6 Then
				MsgBox("You must restart " & Security.Title & " to restore your data.", MsgBoxStyle.OkOnly, Security.Title)
				SetReg("Restore", "True")
				SetReg("RestoreDir", Dlg.FileName)
			End If
		End If
	End Sub
	''' <summary>
	''' Calls ChangeTab with the selected tab's index and 0. "Saved." is shown only when it returns
	''' True.
	''' </summary>
	Private Sub ABSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABSave.Click
        '  Saves any active component content to the database.
        If ChangeTab(CShort(TBMain.SelectedTab.Index), 0) = True Then MsgBox("Saved.", MsgBoxStyle.OkOnly, Security.Title)

	End Sub

	Private Sub ABExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABExit.Click
		Me.Close()

	End Sub
	Private Sub ABRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABRegister.Click
		Dim ser As New FmSerial
		ser.ShowDialog(Me)
		' Once a code is accepted and the copy is no longer a demo, the program closes for the
		' restart the dialog asks for. Cancel or a demo code leaves it open.
		If ser.Register And Not Security.Demo Then Me.Close()
	End Sub
    ''' <summary>
    ''' Functional is set before the dialog is shown so that it opens in that mode. This form stays
    ''' open whatever the dialog returns.
    ''' </summary>
    Private Sub ABRegFunctional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABRegFunctional.Click
        Dim ser As New FmSerial
        ser.Functional = True
        ser.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' MealPlans is set before ShowDialog for the same reason, and this form is not closed
    ''' afterwards either.
    ''' </summary>
    Private Sub ABRegisterMealPlans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABRegisterMealPlans.Click
        Dim ser As New FmSerial
        ser.MealPlans = True
        ser.ShowDialog(Me)
    End Sub
#End Region

End Class
