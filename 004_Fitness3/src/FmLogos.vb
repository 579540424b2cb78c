' Manages a set of logos kept as ListCode rows with ListCode 30, each Description holding
' "name|file stem". RefreshLB reopens the form-level recordset DsLogos and lists each logo's name,
' marking the default one. Adding a logo loads an image with the LEADTOOLS dialog, inserts a row
' with the next Code and saves the image as a .cmp file under PicPath. Selecting, deleting and
' setting the default all act on whichever DsLogos row GetRow has matched to the selected list
' item. The preview then loads that row's file.
Imports vb = Microsoft.VisualBasic
Imports Leadtools.WinForms
Imports Leadtools.Codecs
Imports Leadtools
Imports Leadtools.WinForms.CommonDialogs.File

Public Class FmLogos

    ''' <summary>
    ''' Shared cursor for the whole form. RefreshLB leaves it past the last row, and GetRow moves it
    ''' back onto the selected logo.
    ''' </summary>
    Dim DsLogos As New CADORecordset

    Private Sub FmLogos_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        RefreshLB()
    End Sub

    Sub RefreshLB()
        Dim Txt As String
        Dim SQL As String
        LBLogos.Items.Clear()
        ' Closing before reopening keeps each refresh on a single fresh query.
        If Not DsLogos Is Nothing Then DsLogos.Close()
        SQL = "Select Code, Description, Default from ListCode where ListCode = 30 order by Code"
        DsLogos.Open(SQL, DB)
        Do While Not DsLogos.EOF
            Txt = DsLogos.Fields("Description").Value
            ' Keeps the text before the first "|", so "Club|club" lists as "Club". Each
            ' Description must contain "|", or the length passed to Substring is -1.
            Txt = Txt.Substring(0, InStr(Txt, "|") - 1)
            ' GetRow strips this 10-character suffix, leading space included, to get the name
            ' back.
            If CBool(DsLogos.Fields("Default").Value) Then Txt = Txt + " (Default)"
            LBLogos.Items.Add(Txt)
            DsLogos.MoveNext()
        Loop
        ImPic.Image = Nothing
    End Sub

    Private Sub PBAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAdd.Click

        Dim codecs As New Leadtools.Codecs.RasterCodecs
        Dim dlg As New RasterOpenDialog(codecs)
        Dim image As Leadtools.RasterImage = Nothing
        Dim LName As String
        Dim Stz As String = ""
        Dim ipos, MaxCode As Int16
        Dim DsLogoAdd As CADORecordset
        Dim SQL As String

        Try
            With dlg
                .Multiselect = False
                .Title = "Please select your logo"
                .InitialDirectory = PicPath
                .ShowMultipage = False
                .ShowProgressive = False
                .ShowPreview = True
                .ShowDeletePage = False
                .CheckFileExists = True
                .CheckPathExists = True
                .Filter = New RasterOpenDialogLoadFormat() _
                 {New RasterOpenDialogLoadFormat("All Files", "*.*"), _
                  New RasterOpenDialogLoadFormat("JPEG", "*.jpg"), _
                  New RasterOpenDialogLoadFormat("Windows BMP", "*.bmp"), _
                  New RasterOpenDialogLoadFormat("LEAD", "*.cmp") _
                 }
                If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    Try
                        image = codecs.Load(.FileName)
                    Catch exc As Exception
                        MsgBox("Unable to load logo.", , Security.Title)
                        Exit Sub
                    End Try

                    LName = InputBox("Enter logo name.", Security.Title)
                    If LName = "" Then Exit Sub

                    'Remove leading path from selecetd file name for the logo
                    ipos = Len(.FileName) - 1
                    ' Walks back from the last character to the last "\" or "/" to get the file name, e.g.
                    ' "C:\Pics\club.jpg" gives "club.jpg". It stops at index 0 without reading that
                    ' character.
                    Do Until .FileName.Substring(ipos, 1) = "\" Or .FileName.Substring(ipos, 1) = "/"
                        Stz = .FileName.Substring(ipos, 1) + Stz
                        ipos = ipos - 1
                        If ipos = 0 Then Exit Do
                    Loop
                    ' Drops everything from the first dot, so "club.logo.jpg" gives the stem
                    ' "club".
                    If InStr(Stz, ".") > 0 Then Stz = Stz.Substring(0, InStr(Stz, ".") - 1)

                    'Get next Code number
                    SQL = "Select Max(Code) from ListCode where ListCode = 30"
                    DsLogoAdd = New CADORecordset
                    DsLogoAdd.Open(SQL, DB)
                    ' Max is null when no logos exist, so the first Code is 0. Otherwise it is one
                    ' past the highest, e.g. 4 gives 5.
                    If IsDBNull(DsLogoAdd.Fields(0).Value) Then
                        MaxCode = 0
                    Else
                        MaxCode = DsLogoAdd.Fields(0).Value + 1
                    End If
                    DsLogoAdd.Close()

                    'Add new logo entry to the database
                    SQL = "Insert into ListCode (ListCode, Code, LanguageCode, Description, [Default], Locked) values ("
                    ' Stores "name|stem" with single quotes doubled for the SQL literal. The logo
                    ' becomes the default only when the list is empty.
                    SQL = SQL + ("30, " & MaxCode & ", 0, '" & LName.Replace("'", "''") & "|" & Stz.Replace("'", "''") & "'," & vb.IIf(LBLogos.Items.Count = 0, "True", "False") & ", False)")
                    DC.Execute(SQL)

                    'Save selected file as Central Data Logo file
                    Try
                        ' Writes stem.cmp at 24 bits per pixel. The row is already inserted by
                        ' now, so a failed save still leaves the logo listed.
                        codecs.Save(image, PicPath + Stz + ".cmp", Leadtools.RasterImageFormat.Cmp, 24)
                    Catch exc As Exception
                        MsgBox("Unable to save logo. Error: " + exc.Message, , Security.Title)
                    End Try
                    RefreshLB()
                End If
            End With
        Finally
            ' Runs on the Exit Sub paths too, so the image, dialog and codecs are released however
            ' the add ends.
            If image IsNot Nothing Then image.Dispose()
            dlg.Dispose()
            codecs.Dispose()
        End Try

    End Sub

    Private Sub PBDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBDelete.Click

        'Delete portion tested 7/31/08
        If LBLogos.SelectedIndex = -1 Then
            MsgBox("A logo must be selected to delete.", , Security.Title)
            Exit Sub
        End If

        If MsgBox("Are you sure you want to delete this logo?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
            ' Positions DsLogos on the selected logo, so the Code in the delete belongs to that
            ' logo.
            GetRow()
            DC.Execute("Delete From ListCode where ListCode = 30 and Code = " + CStr(DsLogos.Fields("Code").Value))
            RefreshLB()
        End If

    End Sub

    ''' <summary>
    ''' Walks DsLogos from its first row until a row's name matches the selected item with "
    ''' (Default)" removed. For example, "Club (Default)" has 14 characters, and keeping the first 4
    ''' gives "Club". It stops at the first match, so duplicate names resolve to the row with the
    ''' lowest Code.
    ''' </summary>
    Private Sub GetRow()
        Dim Stz As String
        Dim LName As String

        'This subroutine is used to check against listbox selected item to make sure code deletes the
        'correct dataset item.
        DsLogos.MoveFirst()

        '(SelectedIndex was unreliable here if the individual was attempting to delete the
        'default logo as it didn't always return the correct item from the listbox the individual had
        'clicked on)

        Stz = DsLogos.Fields("Description").Value
        Stz = Stz.Substring(0, InStr(Stz, "|") - 1)
        LName = LBLogos.SelectedItem
        ' The length guard keeps Substring from starting before index 0 on names shorter than the
        ' suffix.
        If Len(LName) > 9 Then
            If LName.Substring(LName.Length - 9) = "(Default)" Then
                LName = LName.Substring(0, Len(LName) - 10)
            End If
        End If

        Do While Stz <> LName
            DsLogos.MoveNext()
            Stz = DsLogos.Fields("Description").Value
            Stz = Stz.Substring(0, InStr(Stz, "|") - 1)
            LName = LBLogos.SelectedItem
            If Len(LName) > 9 Then
                If LName.Substring(LName.Length - 9) = "(Default)" Then
                    LName = LName.Substring(0, Len(LName) - 10)
                End If
            End If
        Loop
    End Sub

    Private Sub PBDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBDefault.Click
        If LBLogos.SelectedIndex = -1 Then
            MsgBox("A logo must be selected to set it as default.", , Security.Title)
            Exit Sub
        End If
        ' Clearing every flag first leaves exactly one default after the next update.
        DC.Execute("Update ListCode set [Default] = False where ListCode = 30")
        ' Uses the Code of the row GetRow matched when this item was selected, since no GetRow
        ' call happens here.
        DC.Execute("Update ListCode set [Default] = -1 where ListCode = 30 and Code = " + CStr(DsLogos.Fields("Code").Value))
        RefreshLB()
    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

    Private Sub LBLogos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBLogos.SelectedIndexChanged
        Dim codecs As New Leadtools.Codecs.RasterCodecs
        Dim image As Leadtools.RasterImage
        Dim LName As String

        ' The index is -1 when nothing is selected, for example after RefreshLB clears the list,
        ' so the preview is blanked instead of looked up.
        If LBLogos.SelectedIndex < 0 Then
            ImPic.Image = Nothing
            codecs.Dispose()
            Exit Sub
        End If

        GetRow()

        LName = DsLogos.Fields("Description").Value
        ' InStr gives the 1-based position of "|", which as a 0-based start skips the bar:
        ' "Club|club" gives position 5 and Substring(5) gives "club".
        LName = LName.Substring(InStr(CStr(DsLogos.Fields("Description").Value), "|"))
        ' Stems saved by the add handler have no extension, so ".cmp" is appended to match the
        ' file written there.
        If Not LName.Contains(".") Then
            LName += ".cmp"
        End If
        Try
            image = codecs.Load(PicPath + LName)
            ImPic.Image = image
        Catch exc As Exception
            ImPic.Image = Nothing
            MsgBox("Unable to load logo. Error: " + exc.Message, , Security.Title)
        Finally
            codecs.Dispose()
        End Try

    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        AppHelp(Me, "Trainer_FacilityInfo.htm", "B")
    End Sub

End Class
