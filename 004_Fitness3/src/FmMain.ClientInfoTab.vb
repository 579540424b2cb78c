' Handles the client demographics tab of the main form. Phone, e-mail and doctor entries are rows
' in ClientLists, told apart by ListType 'P', 'E' or 'D' and numbered per client and type by
' ListId. Each add, edit or delete runs SQL through DC.Execute and then calls the matching
' Client.Populate method to reload the grid from the database. Face, before and after JPEGs are
' copied into PicPath under names built from ClientId, and six category combo boxes are filled
' from ListCode. The categories and report buttons call Client.Save first and stop if it returns
' False.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class FmMain
	Inherits System.Windows.Forms.Form
	
	'================================================================
	'Client Demographics Screen
	'================================================================
	
	Private Sub PBEditPhone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBEditPhone.Click
		' Opens FmInput in phone mode with the active row's Value1 and Value2 filled in, then
		' writes back whatever the dialog leaves in Val1 and Val2.
		Dim FrmInput As New FmInput
		Dim Str As String
		
		If GRClientPhone.ActiveRow Is Nothing Then
			MsgBox("A phone number must exist in order to modify it.", MsgBoxStyle.OkOnly, Module1.Security.Title)
			Exit Sub
		End If
		
		FrmInput.InputType = "P"
		FrmInput.Val1 = GRClientPhone.ActiveRow.Cells("Value1").Value
		FrmInput.Val2 = GRClientPhone.ActiveRow.Cells("Value2").Value
		FrmInput.ShowDialog(Me)
		
		' An empty Val1 after the dialog closes means nothing is written. The row is found by
		' ClientId, ListType 'P' and ListId taken from the grid row, so only that entry is
		' updated.
		If FrmInput.Val1 <> "" Then
			' Single quotes are doubled so the text stays inside the SQL string literal; for
			' example O'Brien is sent as O''Brien.
			Str = "Update ClientLists Set Value1 = '" & Replace(FrmInput.Val1, "'", "''") & "', Value2 = '" & Replace(FrmInput.Val2, "'", "''")
			Str = Str & "' where ClientId = " & GRClientPhone.ActiveRow.Cells("ClientId").Value.ToString
			Str = Str & " and ListType = 'P' and ListId = " & GRClientPhone.ActiveRow.Cells("ListId").Value.ToString
			Call DC.Execute(Str)

			' The grid is reloaded from the database rather than edited in place, so it shows the
			' stored values.
			Client.PopulateClientPhone(Me)
		End If
	End Sub
	
	''' <summary>
	''' Deletes the selected phone row after a Yes confirmation. The key is ListType 'P' together
	''' with the row's ListId and ClientId.
	''' </summary>
	Private Sub PBRemovePhone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBRemovePhone.Click
		Dim Reply As MsgBoxResult
		Dim Str As String
		
		If GRClientPhone.ActiveRow Is Nothing Then
			MsgBox("Select a Phone Number to delete it.", MsgBoxStyle.OkOnly, Module1.Security.Title)
			Exit Sub
		End If
		
		Reply = MsgBox("Are you sure you want to delete this Phone Number?", MsgBoxStyle.YesNo, Module1.Security.Title)
		If Reply = MsgBoxResult.Yes Then
			Str = "Delete from ClientLists where ListType = 'P' and ListId = "
			Str = Str & GRClientPhone.ActiveRow.Cells("ListId").Value.ToString & " and ClientId = "
			Str = Str & GRClientPhone.ActiveRow.Cells("ClientId").Value.ToString
			Call DC.Execute(Str)
			
			Client.PopulateClientPhone(Me)
		End If
	End Sub
	
	''' <summary>
	''' A double-click does the same as the Edit button. The sender and event arguments are not used
	''' by that handler, so Me and Nothing are passed.
	''' </summary>
	Private Sub GRClientPhone_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GRClientPhone.DoubleClickRow
		Call PBEditPhone_Click(Me, Nothing)
    End Sub

    ''' <summary>
    ''' Adds an e-mail entry whose ListId is one more than the highest e-mail ListId this client
    ''' already has. For example, existing ids 1, 2 and 5 give 6; numbers freed by deletes are not
    ''' reused.
    ''' </summary>
    Private Sub PBAddEmail_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddEmail.Click
        Dim RS As New CADORecordset
        Dim FrmInput As New FmInput
        Dim Str As String
        Dim ListId As Short

        FrmInput.InputType = "E"
        FrmInput.ShowDialog(Me)

        ' Nothing is inserted when the dialog returns an empty first value.
        If FrmInput.Val1.Length > 0 Then
            Str = "Select Max(ListId) from ClientLists where ListType = 'E' and ClientId = "
            Str = Str & Client.ClientId
            RS.Open(Str, DB)
            ' Max over no matching rows returns NULL rather than zero, so the client's first
            ' e-mail gets ListId 1.
            If IsDBNull(RS.Fields(0).Value) Then
                ListId = 1
            Else
                ListId = RS.Fields(0).Value + 1
            End If
            ' The recordset is closed before the insert runs on the separate DC connection object.
            RS.Close()

            Str = "Insert into ClientLists (ClientId, ListId, ListType, Value1, "
            Str = Str & "Value2, CreateDate) "
            ' ClientId and ListId are written without quotes as numeric values, and the type is
            ' the literal 'E'.
            Str = Str & "Values (" & Client.ClientId & ", " & ListId & ", 'E', '"
            ' Now is written as ISO 8601 text, so the stored CreateDate does not depend on the
            ' current culture.
            Str = Str & Replace(FrmInput.Val1, "'", "''") & "', '" & Replace(FrmInput.Val2, "'", "''") & "', '" & Now.ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "')"

            Call DC.Execute(Str)

            ' Reloads the e-mail grid so the new row appears with its assigned ListId.
            Client.PopulateClientEmail(Me)
        End If
    End Sub

    ''' <summary>
    ''' Same edit flow as phones but for ListType 'E' rows in GRClientEmail.
    ''' </summary>
    Private Sub PBEditEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBEditEmail.Click
        Dim FrmInput As New FmInput
        Dim Str As String

        If GRClientEmail.ActiveRow Is Nothing Then
            MsgBox("An email must exist in order to modify it.", MsgBoxStyle.OkOnly, Module1.Security.Title)
            Exit Sub
        End If

        FrmInput.InputType = "E"
        FrmInput.Val1 = GRClientEmail.ActiveRow.Cells("Value1").Value
        FrmInput.Val2 = GRClientEmail.ActiveRow.Cells("Value2").Value
        FrmInput.ShowDialog(Me)

        If FrmInput.Val1 <> "" Then
            Str = "Update ClientLists Set Value1 = '" & Replace(FrmInput.Val1, "'", "''") & "', Value2 = '" & Replace(FrmInput.Val2, "'", "''")
            Str = Str & "' where ClientId = " & GRClientEmail.ActiveRow.Cells("ClientId").Value.ToString
            Str = Str & " and ListType = 'E' and ListId = " & GRClientEmail.ActiveRow.Cells("ListId").Value.ToString
            Call DC.Execute(Str)

            Client.PopulateClientEmail(Me)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected e-mail row after a Yes confirmation, keyed on ListType 'E', ListId and
    ''' ClientId.
    ''' </summary>
    Private Sub PBRemoveEmail_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBRemoveEmail.Click
        Dim Reply As MsgBoxResult
        Dim Str As String

        If GRClientEmail.ActiveRow Is Nothing Then
            MsgBox("Select an Email Address to delete it.", MsgBoxStyle.OkOnly, Module1.Security.Title)
            Exit Sub
        End If

        Reply = MsgBox("Are you sure you want to delete this Email Address?", MsgBoxStyle.YesNo, Module1.Security.Title)
        If Reply = MsgBoxResult.Yes Then
            Str = "Delete from ClientLists where ListType = 'E' and ListId = "
            Str = Str & GRClientEmail.ActiveRow.Cells("ListId").Value.ToString & " and ClientId = "
            Str = Str & GRClientEmail.ActiveRow.Cells("ClientId").Value.ToString
            Call DC.Execute(Str)

            Client.PopulateClientEmail(Me)
        End If
    End Sub

    Private Sub GRClientEmail_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GRClientEmail.DoubleClickRow
        Call PBEditEmail_Click(Me, Nothing)
    End Sub

    ''' <summary>
    ''' Same numbering as e-mail but counted only over 'D' rows, so a client can have doctor 1 and
    ''' e-mail 1 at the same time. Doctor entries carry a third value, Value3.
    ''' </summary>
    Private Sub PBAddDoctor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddDoctor.Click
        Dim RS As New CADORecordset
        Dim FrmInput As New FmInput
        Dim Str As String
        Dim ListId As Short

        FrmInput.InputType = "D"
        FrmInput.ShowDialog(Me)

        If FrmInput.Val1.Length > 0 Then
            Str = "Select Max(ListId) from ClientLists where ListType = 'D' and ClientId = "
            Str = Str & Client.ClientId
            RS.Open(Str, DB)
            If IsDBNull(RS.Fields(0).Value) Then
                ListId = 1
            Else
                ListId = RS.Fields(0).Value + 1
            End If
            RS.Close()

            ' The column list here includes Value3, matching the three values appended below.
            Str = "Insert into ClientLists (ClientId, ListId, ListType, Value1, "
            Str = Str & "Value2, Value3, CreateDate) "
            Str = Str & "Values (" & Client.ClientId & ", " & ListId & ", 'D', '"
            Str = Str & Replace(FrmInput.Val1, "'", "''") & "', '" & Replace(FrmInput.Val2, "'", "''") & "', '" & Replace(FrmInput.Val3, "'", "''") & "', '" & Now.ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "')"

            Call DC.Execute(Str)

            Client.PopulateClientDoctor(Me)
        End If
    End Sub

    ''' <summary>
    ''' Doctor edits pass all three values through FmInput in 'D' mode and update Value1 to Value3
    ''' together.
    ''' </summary>
    Private Sub PBEditDoctor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBEditDoctor.Click
        Dim FrmInput As New FmInput
        Dim Str As String

        If GRClientDoctors.ActiveRow Is Nothing Then
            MsgBox("A doctor must exist in order to modify it.", MsgBoxStyle.OkOnly, Module1.Security.Title)
            Exit Sub
        End If

        FrmInput.InputType = "D"
        FrmInput.Val1 = GRClientDoctors.ActiveRow.Cells("Value1").Value
        FrmInput.Val2 = GRClientDoctors.ActiveRow.Cells("Value2").Value
        FrmInput.Val3 = GRClientDoctors.ActiveRow.Cells("Value3").Value
        FrmInput.ShowDialog(Me)

        ' As with phones and e-mails, an empty Val1 after the dialog closes skips the update.
        If FrmInput.Val1 <> "" Then
            Str = "Update ClientLists Set Value1 = '" & Replace(FrmInput.Val1, "'", "''") & "', Value2 = '" & Replace(FrmInput.Val2, "'", "''") & "', Value3 = '" & Replace(FrmInput.Val3, "'", "''")
            Str = Str & "' where ClientId = " & GRClientDoctors.ActiveRow.Cells("ClientId").Value.ToString
            Str = Str & " and ListType = 'D' and ListId = " & GRClientDoctors.ActiveRow.Cells("ListId").Value.ToString
            Call DC.Execute(Str)

            Client.PopulateClientDoctor(Me)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected doctor row after a Yes confirmation, keyed on ListType 'D', ListId and
    ''' ClientId.
    ''' </summary>
    Private Sub PBRemoveDoctor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBRemoveDoctor.Click
        Dim Reply As MsgBoxResult
        Dim Str As String

        If GRClientDoctors.ActiveRow Is Nothing Then
            MsgBox("Select a doctor to delete.", MsgBoxStyle.OkOnly, Module1.Security.Title)
            Exit Sub
        End If

        Reply = MsgBox("Are you sure you want to delete this Doctor?", MsgBoxStyle.YesNo, Module1.Security.Title)
        If Reply = MsgBoxResult.Yes Then
            Str = "Delete from ClientLists where ListType = 'D' and ListId = "
            Str = Str & GRClientDoctors.ActiveRow.Cells("ListId").Value.ToString & " and ClientId = "
            Str = Str & GRClientDoctors.ActiveRow.Cells("ClientId").Value.ToString
            Call DC.Execute(Str)

            Client.PopulateClientDoctor(Me)
        End If
    End Sub

    ''' <summary>
    ''' A double-click opens the same edit dialog as the Edit Doctor button.
    ''' </summary>
    Private Sub GRClientDoctors_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GRClientDoctors.DoubleClickRow
        Call PBEditDoctor_Click(Me, Nothing)
	End Sub
	
	''' <summary>
	''' Puts a header with the current date and time, in the current culture's format, at the top of
	''' the notes. The header is followed by two line breaks.
	''' </summary>
	Private Sub PBClientAddNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientAddNote.Click
		Dim Str As String
		
		Str = "*** " & Now & "*** " & vbCrLf & vbCrLf
		EnClientNotes.Text = Str & EnClientNotes.Text
		EnClientNotes.Focus()
		' Str ends with two CR LF pairs, so Len(Str) - 2 falls between them. The caret therefore
		' sits on the empty line under the header, and the second line break still separates new
		' text from the older notes.
		EnClientNotes.SelectionStart = Len(Str) - 2
		EnClientNotes.SelectionLength = 0
	End Sub
	
	''' <summary>
	''' The selected JPEG is copied into PicPath, and ImFace is loaded from the copy, not from the
	''' chosen file.
	''' </summary>
	Private Sub PBLoadFace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBLoadFace.Click
		Dim FileDialog As New OpenFileDialog
		Dim FileName As String
		Dim FileStream As FileStream
		
		
		FileDialog.Title = "Select the file for the face image."
		FileDialog.Filter = "JPEG (*.jpg)|*.jpg"
		FileDialog.CheckFileExists = True
		FileDialog.CheckPathExists = True
		FileDialog.Multiselect = False
		FileDialog.ShowDialog()
		
		' The return value of ShowDialog is not checked; an empty FileName is what marks a
		' cancelled dialog.
		If FileDialog.FileName = "" Then
			Exit Sub
		End If
		
		' The name is the prefix plus ClientId, so client 42 gives Face42.jpg. PicPath is joined
		' directly, so it must already end with a path separator.
		FileName = PicPath & "Face" & Client.ClientId & ".jpg"
		FileCopy(FileDialog.FileName(), FileName)
		
		' The stream is closed in Finally, so it is closed even when FromStream throws on a file
		' that is not a valid image.
		FileStream = New FileStream(FileName, FileMode.Open, FileAccess.Read)
		Try
			ImFace.Image = Image.FromStream(FileStream)
		Finally
			FileStream.Close()
		End Try
    End Sub

    ''' <summary>
    ''' Removes the client's face picture file after checking that it exists and asking for
    ''' confirmation.
    ''' </summary>
    Private Sub PBRemoveFace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRemoveFace.Click
        Dim PicName As String
        Dim Reply As MsgBoxResult


        PicName = "Face" & Client.ClientId & ".jpg"

        ' Dir returns an empty string when no normal file matches, which is treated as no picture
        ' to remove.
        If Dir(PicPath & PicName, FileAttribute.Normal) = "" Then
            MsgBox("Face picture does not exist. Can not remove.", MsgBoxStyle.OkOnly, Module1.Security.Title)
            Exit Sub
        End If

        Reply = MsgBox("Are you sure you want to remove the picture?", MsgBoxStyle.YesNo, Module1.Security.Title)
        If Reply = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The image is cleared before the file is deleted. If Kill still fails, the user is told
        ' that the file could not be removed.
        ImFace.Image = Nothing
        System.Threading.Thread.Sleep(100)
        Try
            ' A failed delete only shows a message; the picture box stays empty either way.
            Kill(PicPath & PicName)
        Catch ex As Exception
            MsgBox("Unable to remove the face picture file.", MsgBoxStyle.OkOnly, Module1.Security.Title)
        End Try
    End Sub
	
	''' <summary>
	''' Same copy-and-load flow as the face picture, with the prefix Before and the ImBefore picture
	''' box.
	''' </summary>
	Private Sub PBLoadBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBLoadBefore.Click
		Dim FileDialog As New OpenFileDialog
		Dim FileName As String
		Dim FileStream As FileStream
		
		
		FileDialog.Title = "Select the file for the before image."
		FileDialog.Filter = "JPEG (*.jpg)|*.jpg"
		FileDialog.CheckFileExists = True
		FileDialog.CheckPathExists = True
		FileDialog.Multiselect = False
		FileDialog.ShowDialog()
		
		If FileDialog.FileName = "" Then
			Exit Sub
		End If
		
		FileName = PicPath & "Before" & Client.ClientId & ".jpg"
		FileCopy(FileDialog.FileName(), FileName)
		
		FileStream = New FileStream(FileName, FileMode.Open, FileAccess.Read)
		Try
			ImBefore.Image = Image.FromStream(FileStream)
		Finally
			FileStream.Close()
		End Try
    End Sub

    ''' <summary>
    ''' Same remove flow as the face picture, applied to Before plus ClientId plus .jpg.
    ''' </summary>
    Private Sub PBRemoveBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRemoveBefore.Click
        Dim PicName As String
        Dim Reply As MsgBoxResult


        PicName = "Before" & Client.ClientId & ".jpg"

        If Dir(PicPath & PicName, FileAttribute.Normal) = "" Then
            MsgBox("Before picture does not exist. Can not remove.", MsgBoxStyle.OkOnly, Module1.Security.Title)
            Exit Sub
        End If

        Reply = MsgBox("Are you sure you want to remove the picture?", MsgBoxStyle.YesNo, Module1.Security.Title)
        If Reply = MsgBoxResult.No Then
            Exit Sub
        End If

        ImBefore.Image = Nothing
        System.Threading.Thread.Sleep(100)
        Try
            Kill(PicPath & PicName)
        Catch ex As Exception
            MsgBox("Unable to remove the before picture file.", MsgBoxStyle.OkOnly, Module1.Security.Title)
        End Try
	End Sub
	
    ''' <summary>
    ''' Same copy-and-load flow, with the prefix After and the ImAfter picture box.
    ''' </summary>
    Private Sub PBLoadAfter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBLoadAfter.Click
        Dim FileDialog As New OpenFileDialog
        Dim FileName As String
        Dim FileStream As FileStream


        FileDialog.Title = "Select the file for the after image."
        FileDialog.Filter = "JPEG (*.jpg)|*.jpg"
        FileDialog.CheckFileExists = True
        FileDialog.CheckPathExists = True
        FileDialog.Multiselect = False
        FileDialog.ShowDialog()

        If FileDialog.FileName = "" Then
            Exit Sub
        End If

        FileName = PicPath & "After" & Client.ClientId & ".jpg"
        FileCopy(FileDialog.FileName(), FileName)

        FileStream = New FileStream(FileName, FileMode.Open, FileAccess.Read)
        Try
            ImAfter.Image = Image.FromStream(FileStream)
        Finally
            FileStream.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same remove flow, applied to After plus ClientId plus .jpg and the ImAfter picture box.
    ''' </summary>
    Private Sub PBRemoveAfter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRemoveAfter.Click
        Dim PicName As String
        Dim Reply As MsgBoxResult


        PicName = "After" & Client.ClientId & ".jpg"

        If Dir(PicPath & PicName, FileAttribute.Normal) = "" Then
            MsgBox("After picture does not exist. Can not remove.", MsgBoxStyle.OkOnly, Module1.Security.Title)
            Exit Sub
        End If

        Reply = MsgBox("Are you sure you want to remove the picture?", MsgBoxStyle.YesNo, Module1.Security.Title)
        If Reply = MsgBoxResult.No Then
            Exit Sub
        End If

        ImAfter.Image = Nothing
        System.Threading.Thread.Sleep(100)
        Try
            Kill(PicPath & PicName)
        Catch ex As Exception
            MsgBox("Unable to remove the after picture file.", MsgBoxStyle.OkOnly, Module1.Security.Title)
        End Try
    End Sub
	
	''' <summary>
	''' A blank or whitespace-only phone is accepted as is. Otherwise an empty result from
	''' Common.FormatPhone counts as invalid, and focus is sent back so the user stays in the field.
	''' </summary>
	Private Sub EnClientPhone_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnClientPhone.Leave
		Dim strTemp As String
		
		If EnClientPhone.Text.Trim.Length > 0 Then
            strTemp = Common.FormatPhone(EnClientPhone.Text)
			
			If strTemp = "" Then
				MsgBox("A valid Phone Number must be entered.", MsgBoxStyle.OkOnly, Module1.Security.Title)
				EnClientPhone.Focus()
				Exit Sub
			Else
				' FormatPhone is called a second time here, and its result replaces the typed
				' text.
				EnClientPhone.Text = Common.FormatPhone(EnClientPhone.Text)
			End If
		End If
	End Sub
	
	''' <summary>
	''' Every time focus leaves, including when the field is empty, the text is replaced by whatever
	''' Common.FeetToInches returns for it.
	''' </summary>
	Private Sub EnClientHeight_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnClientHeight.Leave
        EnClientHeight.Text = Common.FeetToInches(EnClientHeight.Text)
	End Sub
	
	''' <summary>
	''' Fills all six category combo boxes from one query over ListCode 37, then selects each box's
	''' entry from the client's CategoryId1 to CategoryId6.
	''' </summary>
	Private Sub RefreshGroupScreen()
		Dim Str As String
		Dim RowView As DataRowView
		
		Str = "Select Code, Description, ListOrder from ListCode where ListCode = 37 Union All "
		' The second SELECT adds one "<None>" entry with Code 0 and ListOrder -1. It reads the
		' single ListCode row with ListCode 0 and Code 1 only to produce that one row; if that row
		' is absent, no "<None>" choice appears. The ORDER BY sorts the whole union by
		' ListOrder, so "<None>" comes first.
		Str = Str & "Select 0 as Code, '<None>' as Description, -1 as ListOrder from ListCode where ListCode = 0 and Code = 1 order by ListOrder"
		
		Call DsClientCategories.Open(Str, DB)
		
		' All six boxes share DsClientCategories.DataTable as their data source.
		CmCategory1.DataSource = DsClientCategories.DataTable
		CmCategory1.DisplayMember = "Description"
		
		CmCategory2.DataSource = DsClientCategories.DataTable
		CmCategory2.DisplayMember = "Description"
		' Boxes 2 to 6 each get their own BindingContext; box 1 keeps the form's. Without this,
		' boxes bound to the same table share one currency position, so choosing in one box would
		' move the others.
		CmCategory2.BindingContext = New BindingContext
		
		CmCategory3.DataSource = DsClientCategories.DataTable
		CmCategory3.DisplayMember = "Description"
		CmCategory3.BindingContext = New BindingContext
		
		CmCategory4.DataSource = DsClientCategories.DataTable
		CmCategory4.DisplayMember = "Description"
		CmCategory4.BindingContext = New BindingContext
		
		CmCategory5.DataSource = DsClientCategories.DataTable
		CmCategory5.DisplayMember = "Description"
		CmCategory5.BindingContext = New BindingContext
		
		CmCategory6.DataSource = DsClientCategories.DataTable
		CmCategory6.DisplayMember = "Description"
		CmCategory6.BindingContext = New BindingContext
		
		' With no client loaded, the lists are filled but no entry is selected from client data.
		If Client Is Nothing Then Exit Sub
		
		' Option Strict Off lets the late-bound Code value be compared with the client's id. The
		' loop does not stop on a match, so with duplicate codes the last match is selected. An id
		' of 0 selects the <None> row.
		For Each RowView In CmCategory1.Items
			If RowView("Code") = Client.CategoryId1 Then
				CmCategory1.SelectedItem = RowView
			End If
		Next RowView
		
		For Each RowView In CmCategory2.Items
			If RowView("Code") = Client.CategoryId2 Then
				CmCategory2.SelectedItem = RowView
			End If
		Next RowView
		
		For Each RowView In CmCategory3.Items
			If RowView("Code") = Client.CategoryId3 Then
				CmCategory3.SelectedItem = RowView
			End If
		Next RowView
		
		For Each RowView In CmCategory4.Items
			If RowView("Code") = Client.CategoryId4 Then
				CmCategory4.SelectedItem = RowView
			End If
		Next RowView
		
		For Each RowView In CmCategory5.Items
			If RowView("Code") = Client.CategoryId5 Then
				CmCategory5.SelectedItem = RowView
			End If
		Next RowView
		
		For Each RowView In CmCategory6.Items
			If RowView("Code") = Client.CategoryId6 Then
				CmCategory6.SelectedItem = RowView
			End If
		Next RowView
	End Sub
	
	''' <summary>
	''' The client is saved before the categories dialog opens, and nothing happens if the save
	''' fails. Afterwards the lists are reloaded so that category changes show in the combo boxes.
	''' </summary>
	Private Sub PBCategories_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCategories.Click
		Dim FrmCategories As New FmCategories
		
		If Client.Save(Me) = False Then Exit Sub
		
		FrmCategories.ShowDialog(Me)
		Call RefreshGroupScreen()
	End Sub
	
	''' <summary>
	''' Always returns True. Sets the header labels, with the age computed from DOB by Common.Age,
	''' then populates the screen. RefreshGroupScreen runs last, so the category selections reflect
	''' the loaded client.
	''' </summary>
	Public Function GetClientDemo() As Boolean
		
		LClient.Text = Client.Name
		LAge.Text = Common.Age(Client.DOB).ToString
		LCategories.Text = Client.GetCategoriesText
		
		Call Client.PopulateClientScreen(Me)
		Call RefreshGroupScreen()
		
		Return True
	End Function
	
	''' <summary>
	''' Saves first so the report works from the stored client, then opens FmReport with a CReport
	''' that has this client and RPClientDemo set to True.
	''' </summary>
	Private Sub PBViewDemo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBClientView.Click
		Dim FrmReport As New FmReport
		Dim RptSettings As New CReport
		
		If Client.Save(Me) = False Then Exit Sub
		
		RptSettings.Client = Client
		RptSettings.RPClientDemo = True
		
		FrmReport.RptSettings = RptSettings
		FrmReport.ShowDialog(Me)
		
	End Sub
End Class
