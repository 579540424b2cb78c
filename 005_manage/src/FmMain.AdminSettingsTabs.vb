' Loads and saves several admin setup tabs on the main form, and holds a repair routine for
' appointment link tables. Facility, billing and document options are read into controls through
' GetReg and written back through SetReg. The default logo, the document lists and the repair data
' come from the database through DB, and changes go through DC. After each child dialog closes,
' the affected tab is reloaded so it shows whatever the dialog changed. The repair routine fills
' AppointmentData, then AppointmentClients, then AppointmentStaff; the client pass depends on the
' item rows written by the first pass.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class FmMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Facility text settings default to blank. The logo shown is the ListCode 30 row flagged
	''' Default; only the first such row is read.
	''' </summary>
	Private Sub GetFacilityInfo()
		Dim RS As New CADORecordset
		Dim Temp As String, S As String

		EnFacilityInfo.Text = GetReg("FacilityInfo", "")
		EnFacility.Text = GetReg("Facility", "")
		EnSlogan.Text = GetReg("Slogan", "")
		EnAddress1.Text = GetReg("Address1", "")
		EnAddress2.Text = GetReg("Address2", "")
		EnAddress3.Text = GetReg("Address3", "")
		EnCity.Text = GetReg("City", "")
		EnState.Text = GetReg("State", "")
		EnZip.Text = GetReg("Zip", "")
		EnPhone.Text = GetReg("Phone", "")
		EnFax.Text = GetReg("Fax", "")
		EnWebsite.Text = GetReg("Website", "")
		EnFacilityEmail.Text = GetReg("FacilityEmail", "")

		S = "Select Code, Description, Default from ListCode where ListCode = 30 "
		S = S & "and Default = True "
		RS.Open(S, DB)
		If RS.EOF Then
			LNoLogo.Visible = True : ImLogo.Visible = False
		Else
			LNoLogo.Visible = False
			Temp = RS.Fields("Description").Value
			' InStr is 1-based, so using its result as a 0-based Substring start skips the bar
			' itself: for "Main|logo1" InStr gives 5 and Substring(5) gives "logo1". With no bar,
			' InStr gives 0 and the whole text is kept.
			Temp = Temp.Substring(InStr(Temp, "|"))
			' FmLogos stores the name without its extension and saves the picture as .cmp.
			If Not Temp.Contains(".") Then Temp &= ".cmp"
			' A missing or unreadable picture leaves the method here, so ImLogo keeps its previous
			' image and visibility.
			Try
				ImLogo.Image = Image.FromFile(PicPath & Temp)
			Catch
				Exit Sub
			End Try
			ImLogo.Visible = True
		End If
		RS.Close()
	End Sub

	Private Sub PBLogos_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBLogos.Click
		' Saves the edited facility fields first, because GetFacilityInfo reloads every field from
		' settings once the logos dialog closes.
		SaveFacilityInfo()
		FmLogos.ShowDialog(Me)
		GetFacilityInfo()
	End Sub

	Private Sub PBStaffHelp4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBStaffHelp4.Click
		Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_adminsetup_billingdefaults.html")
	End Sub

	Private Sub PBStaffHelp5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBStaffHelp5.Click
		Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_adminsetup_generaldefaults.html")
	End Sub

	Private Sub ResizeBilling()

	End Sub

	''' <summary>
	''' Sales tax is stored as a fraction and shown as a percent: a stored "0.07" displays as 7.
	''' Flags are stored as the strings "True"/"False", and any other stored text reads as
	''' unchecked.
	''' </summary>
	Private Sub GetOtherInfo()

		EnOverdueDays.Text = GetReg("OverdueDays", "30")
		EnSalesTax.Text = CStr(CDbl(GetReg("SalesTax", "0")) * 100)
		EnStartInvoice.Value = CLng(GetReg("StartInvoice", "1000"))
		CBDuplicateInvoices.Checked = IIf(GetReg("DuplicateInvoices", "False") = "True", True, False)
		CBEnvelopes.Checked = IIf(GetReg("Envelopes", "False") = "True", True, False)
		CBEnvelopeReturn.Checked = IIf(GetReg("EnvelopeReturn", "False") = "True", True, False)
		CBSchedulePrompt.Checked = IIf(GetReg("SchedulePrompt", "True") = "True", True, False)
		CBAutoSync.Checked = IIf(GetReg("AutoSync", "False") = "True", True, False)
		CBUpdates.Checked = IIf(GetReg("CheckUpdate", "True") = "True", True, False)
	End Sub

	''' <summary>
	''' All checks run before any SetReg call, so returning False leaves every stored setting
	''' unchanged.
	''' </summary>
	Private Function SaveOtherInfo() As Boolean

		If Not IsNumber(EnOverdueDays.Text) OrElse CInt(EnOverdueDays.Text) < 0 Then
			MsgBox("A valid number must be entered for Overdue Days.", , Security.Title)
			Return False
		End If
		' The percent must lie from 0 to 100 inclusive.
		If Not IsNumber(EnSalesTax.Text) OrElse (CInt(EnSalesTax.Text) < 0 Or CInt(EnSalesTax.Text) > 100) Then
			MsgBox("A valid number between 0 and 100 must be entered for Sales Tax.", , Security.Title)
			Return False
		End If

		SetReg("OverdueDays", EnOverdueDays.Text)
		' Reverses the display conversion in GetOtherInfo: an entry of 7 is stored as 0.07.
		SetReg("SalesTax", CStr(CDbl(EnSalesTax.Text) * 0.01))
		SetReg("StartInvoice", EnStartInvoice.Value.ToString())
		SetReg("DuplicateInvoices", IIf(CBDuplicateInvoices.Checked, "True", "False"))
		SetReg("Envelopes", IIf(CBEnvelopes.Checked, "True", "False"))
		SetReg("EnvelopeReturn", IIf(CBEnvelopeReturn.Checked, "True", "False"))
		SetReg("SchedulePrompt", IIf(CBSchedulePrompt.Checked, "True", "False"))
		SetReg("AutoSync", IIf(CBAutoSync.Checked, "True", "False"))
		SetReg("CheckUpdate", IIf(CBUpdates.Checked, "True", "False"))
		Return True
	End Function

	Private Sub PBStaffHelp6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBStaffHelp6.Click
		Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_adminsetup_clientcomm.html")
	End Sub

	Private Sub ResizeDocuments()

	End Sub

	''' <summary>
	''' Rebuilds both lists from every Documents row in name order. Type "E" goes to the email list
	''' and "P" to the postcard list; any other type is listed nowhere.
	''' </summary>
	Private Sub RefreshDocuments()
		Dim RS As New CADORecordset
		Dim Document As CDocument
		Dim S As String

		LBEmails.Items.Clear()
		LBPostcards.Items.Clear()

		S = "Select DocName, DocType, DocId, FileName from Documents order by DocName"
		RS.Open(S, DB)

		Do While Not RS.EOF
			Document = New CDocument(RS.Fields("DocId").value, RS.Fields("DocName").value, RS.Fields("FileName").value, RS.Fields("DocType").value)
			If Document.DocType = "E" Then
				LBEmails.Items.Add(Document)
			ElseIf Document.DocType = "P" Then
				LBPostcards.Items.Add(Document)
			End If
			RS.MoveNext()
		Loop

		' The dropdowns are refilled for whichever document type the client option currently
		' selects.
		If RBClientPostcards.Checked Then
			PopulateDropDowns("P")
		Else
			PopulateDropDowns("E")
		End If
	End Sub

	Private Sub GetDocumentInfo()

		' The two checkbox lines only ever set True, so a stored "False" leaves the checkbox in
		' its current state.
		If GetReg("Postcards", "True") = "True" Then RBPostcards.Checked = True Else RBEmails.Checked = True
		If GetReg("Postcard35", "True") = "True" Then RBPostcard35.Checked = True Else RBPostcard46.Checked = True
		If GetReg("PrintAddress", "False") = "True" Then CBAdminPrintAddress.Checked = True
		If GetReg("PrintText", "True") = "True" Then CBAdminPrintText.Checked = True
		RefreshDocuments()
	End Sub

	Private Function SaveDocumentInfo() As Boolean
		SetReg("Postcards", IIf(RBPostcards.Checked, "True", "False"))
		SetReg("Postcard35", IIf(RBPostcard35.Checked, "True", "False"))
		SetReg("PrintAddress", IIf(CBAdminPrintAddress.Checked, "True", "False"))
		' Copies each admin print option to its matching control elsewhere on the form, so both
		' agree without a reload.
		CBPrintAddress.Checked = CBAdminPrintAddress.Checked
		SetReg("PrintText", IIf(CBAdminPrintText.Checked, "True", "False"))
		CBPrintText.Checked = CBAdminPrintText.Checked
		Return True
	End Function

	''' <summary>
	''' The list is refreshed whether or not the dialog saved anything.
	''' </summary>
	Private Sub PBAddEmails_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddEmails.Click
		Dim fmDoc As New FmAddDocument
		fmDoc.DocType = "E"
		fmDoc.ShowDialog(Me)
		RefreshDocuments()
	End Sub

	Private Sub PBEditEmails_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBEditEmails.Click
		Dim fmDoc As New FmAddDocument
		Dim Document As CDocument
		If LBEmails.SelectedIndex = -1 Then MsgBox("A valid Email must be selected.", , Security.Title) : Exit Sub

		Document = LBEmails.SelectedItem
		fmDoc.DocType = "E"
		' The dialog is handed the selected document's file name so it opens that document.
		fmDoc.FileName = Document.FileName
		fmDoc.ShowDialog(Me)
		RefreshDocuments()
	End Sub

	Private Sub LBEmails_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LBEmails.DoubleClick
		' Reuses the edit handler, which reads only the current selection and ignores its
		' arguments.
		PBEditEmails_Click(Me, Nothing)
	End Sub

	Private Sub PBDeleteEmails_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDeleteEmails.Click
		Dim Document As CDocument
		If LBEmails.SelectedIndex = -1 Then MsgBox("A valid Email must be selected.", , Security.Title) : Exit Sub
		Document = LBEmails.SelectedItem
		If MsgBox("Are you sure you want to delete this Email?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then Exit Sub
		' Runs only after a Yes answer, and removes the row by its DocId.
		DC.Execute("Delete from Documents where DocId = " & Document.DocId.ToString)
		RefreshDocuments()
	End Sub

	Private Sub PBAddPostcard_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddPostcard.Click
		Dim fmDoc As New FmAddDocument
		fmDoc.DocType = "P"
		' Passes the current postcard size choice so the dialog works in that format.
		fmDoc.Postcard35 = RBPostcard35.Checked
		fmDoc.ShowDialog(Me)
		RefreshDocuments()
	End Sub

	Private Sub PBEditPostcard_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBEditPostcard.Click
		Dim fmDoc As New FmAddDocument
		Dim Document As CDocument
		If LBPostcards.SelectedIndex = -1 Then MsgBox("A valid postcard must be selected.", , Security.Title) : Exit Sub

		Document = LBPostcards.SelectedItem
		fmDoc.DocType = "P"
		fmDoc.FileName = Document.FileName
		fmDoc.Postcard35 = RBPostcard35.Checked
		fmDoc.ShowDialog(Me)
		RefreshDocuments()
	End Sub

	Private Sub LBPostcards_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LBPostcards.DoubleClick
		PBEditPostcard_Click(Me, Nothing)
	End Sub

	Private Sub PBDeletePostcard_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDeletePostcard.Click
		Dim Document As CDocument
		If LBPostcards.SelectedIndex = -1 Then MsgBox("A valid postcard must be selected.", , Security.Title) : Exit Sub
		Document = LBPostcards.SelectedItem
		If MsgBox("Are you sure you want to delete this postcard?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then Exit Sub
		DC.Execute("Delete from Documents where DocId = " & Document.DocId.ToString)
		RefreshDocuments()
	End Sub

	''' <summary>
	''' Finds appointments with no row in each of three link tables and inserts one, matching names
	''' parsed from Subject. When no match exists, FmDropdown asks the user; cancelling stops the
	''' routine and keeps the rows already inserted.
	''' </summary>
	Private Sub PBAdminFix_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAdminFix.Click
		' Holds both item and client ids.
		Dim ItemId As Integer
		Dim RS1 As New CADORecordset
		Dim RS2 As New CADORecordset
		Dim RS3 As New CADORecordset
		Dim S As String
		Dim SchObj As String

		' Appointments whose DataKey is '-1' are excluded here and in the client pass.
		S = "Select DataKey, Subject, [Key] from Appointments where DataKey not in "
		S = S & "(Select DataKey from AppointmentData) and DataKey <> '-1'"
		RS1.Open(S, DB)
		While Not RS1.EOF
			SchObj = RS1.Fields("Subject").value
			' Takes the Subject text after the first "-" and one more character: for "Smith -
			' Massage" the dash is at 7, and Substring(8) gives "Massage".
			SchObj = SchObj.Substring(InStr(SchObj, "-") + 1)
			' Single quotes are doubled so the name stays inside the SQL string literal.
			S = "Select ItemId from Items where Name = '" & Replace(SchObj, "'", "''") & "'"
			RS2.Open(S, DB)
			If RS2.EOF Then
				' Form type "I" asks the user to pick an item for the unmatched Subject; a cancel
				' is mapped to -1.
				Dim fm As New FmDropdown
				fm.FormType = "I"
				fm.TextHolder = RS1.Fields("Subject").value
				fm.ShowDialog(Me)
				If fm.CancelFlag Then
					ItemId = -1
				Else
					ItemId = CInt(fm.AnswerId)
				End If
			Else
				ItemId = RS2.Fields(0).Value
			End If
			' Stops the whole routine, so later appointments and the remaining passes are skipped
			' and no completion message appears.
			If ItemId = -1 Then Exit Sub
			S = "Insert into AppointmentData (DataKey, ItemId) Values ('"
			S = S & RS1.Fields("DataKey").value & "', " & ItemId.ToString & ")"
			DC.Execute(S)
			RS1.MoveNext()
		End While
		RS1.Close()
		RS2.Close()

		S = "Select DataKey, Subject, [Key], StartDateTime from Appointments where DataKey not in "
		S = S & "(Select DataKey from AppointmentClients) and DataKey <> '-1'"
		RS1.Open(S, DB)
		While Not RS1.EOF
			' Only appointments whose linked item has ItemCode "S" get a client row; the rest are
			' passed over.
			S = "Select ItemCode from AppointmentData, Items where Items.ItemId = AppointmentData.ItemId "
			S = S & "and DataKey = '" & RS1.Fields("DataKey").value & "'"
			RS2.Open(S, DB)
			If Not RS2.EOF Then
				If Not IsDBNull(RS2.Fields(0).Value) AndAlso RS2.Fields(0).Value = "S" Then
					SchObj = RS1.Fields("Subject").value
					' Mid is 1-based and takes the text before " -": for "Smith - Massage" the
					' dash is at 7, giving 5 characters, "Smith".
					SchObj = Mid(SchObj, 1, InStr(SchObj, "-") - 2)
					S = "Select ClientId from Client where [Name] = '" & Replace(SchObj, "'", "''") & "'"
					RS3.Open(S, DB)
					If RS3.EOF Then
						Dim fm As New FmDropdown
						' Form type "C" asks the user to pick a client; ItemId is reused to hold
						' the chosen client id.
						fm.FormType = "C"
						fm.TextHolder = RS1.Fields("Subject").value
						fm.ShowDialog(Me)
						If fm.CancelFlag Then
							ItemId = -1
						Else
							ItemId = CInt(fm.AnswerId)
						End If
					Else
						ItemId = RS3.Fields(0).Value
					End If
					If ItemId = -1 Then Exit Sub
					S = "Insert into AppointmentClients (DataKey, ClientId, StartDate, EndDate) Values ('"
					S = S & RS1.Fields("DataKey").value & "', " & ItemId.ToString & ", #"
					' Escaped separators keep literal slashes and colons whatever the culture,
					' inside the # date delimiters; EndDate is a fixed literal.
					S = S & Format(RS1.Fields("StartDateTime").value, "MM\/dd\/yyyy HH\:mm\:ss") & "#, #1/1/2099#)"
					DC.Execute(S)
				End If
			End If
			RS2.Close()
			RS1.MoveNext()
		End While
		RS1.Close()

		' This pass has no '-1' exclusion and copies OwnerKey straight into Practitioner_Code as
		' an unquoted value.
		S = "Select DataKey, OwnerKey from Appointments where DataKey not in "
		S = S & "(Select DataKey from AppointmentStaff)"
		RS1.Open(S, DB)
		While Not RS1.EOF
			S = "Insert into AppointmentStaff (DataKey, Practitioner_Code) Values ('"
			S = S & RS1.Fields("DataKey").value & "', " & RS1.Fields("OwnerKey").value & ")"
			DC.Execute(S)
			RS1.MoveNext()
		End While
		RS1.Close()
		' Reached only if no dialog was cancelled in any pass.
		MsgBox("Done. Please restart the program.", , Security.Title)
	End Sub

End Class
