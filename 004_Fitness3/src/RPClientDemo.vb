' Prints a single client's record as an ActiveReports report. ReportStart applies margins from the
' CReport settings object and takes the client from it; the page header, detail and footer
' sections then read that client. The detail section fills the text fields and loads up to three
' photos from PicPath by client id. It also attaches three RPSubList subreports and closes the
' gaps left by empty category rows. rptSettings must be assigned before the report runs, because
' ReportStart reads it and every later section depends on C.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.Drawing
Imports System.Drawing.Printing
Public Class RPClientDemo

    ''' <summary>
    ''' Settings object that the caller assigns. Besides margins, client and logo, its Page value
    ''' decides how the header numbers pages.
    ''' </summary>
    Public rptSettings As CReport
    ''' <summary>
    ''' Client being printed. It is Nothing until ReportStart runs, so the format handlers rely on
    ''' that event firing first.
    ''' </summary>
    Dim C As CClient

    Private Sub RPClientDemo_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' Applied at report start so the margins hold for every page that is formatted afterwards.
        rptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings)
        C = rptSettings.Client
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        Me.EnDate.Text = Format(Date.Now, "short date")
        ' A Page of -1 means the report's own page numbering is used. Any other value is a counter
        ' that each header increments before printing it, so a caller that sets Page to 3 gets 4
        ' on this report's first page.
        If rptSettings.Page = -1 Then
            Me.EnPage.Text = Me.PageNumber.ToString
        Else
            rptSettings.Page += 1
            Me.EnPage.Text = rptSettings.Page.ToString
        End If
        Me.LTitle.Text = "Client Information for " & C.Name
        Me.ImLogo.Image = rptSettings.GetLogoImage
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Me.EnName.Text = C.Name
        Me.EnId.Text = C.ClientPTId
        Me.EnAddress.Text = C.Address1
        Me.EnCity.Text = C.City
        Me.EnState.Text = C.State
        Me.EnZip.Text = C.Zip
        Me.EnCountry.Text = C.Country
        Me.EnTrainer.Text = C.TrainerName
        Me.EnOccupation.Text = C.Occupation
        Me.EnReferredBy.Text = C.Referred
        Me.EnEmergencyContact.Text = C.Contact
        Me.EnEmergencyPhone.Text = C.ContactPhone
        Me.EnDOB.Text = C.DOB
        ' Any gender code other than "M", including an empty one, prints as Female. Likewise any
        ' status other than "A" prints as Inactive.
        Me.EnGender.Text = IIf(C.Gender = "M", "Male", "Female")
        Me.EnHeight.Text = C.GetHeight
        Me.EnStatus.Text = IIf(C.Status = "A", "Active", "Inactive")
        Me.EnCustomerSince.Text = C.Since
        Me.EnNotes.Text = C.Notes

        Dim FaceExists As Boolean
        Dim BeforeExists As Boolean
        Dim AfterExists As Boolean
        ' Dir$ returns an empty string when no file matches. PicPath is joined directly to the
        ' name, so it has to end with a path separator. A client id of 12 looks for Face12.jpg.
        FaceExists = (Dir$(PicPath & "Face" & C.ClientId & ".jpg") <> "")
        If FaceExists Then
            Dim I As Image
            I = Image.FromFile(PicPath & "Face" & C.ClientId & ".jpg")
            Me.ImFace.Image = I
        Else
            Me.ImFace.Image = Nothing
        End If
        BeforeExists = (Dir$(PicPath & "Before" & C.ClientId & ".jpg") <> "")
        If BeforeExists Then
            Dim I As Image
            I = Image.FromFile(PicPath & "Before" & C.ClientId & ".jpg")
            Me.ImBefore.Image = I
            ' The date label is set only for dates later than this cutoff.
            If C.Before > "1/1/1945" Then
                Me.EnBefore.Text = Format(C.Before, "short date")
            End If
        Else
            ' Without a photo, both the image and its date are cleared.
            Me.ImBefore.Image = Nothing
            Me.EnBefore.Text = ""
        End If
        AfterExists = (Dir$(PicPath & "After" & C.ClientId & ".jpg") <> "")
        If AfterExists Then
            Dim I As Image
            I = Image.FromFile(PicPath & "After" & C.ClientId & ".jpg")
            Me.ImAfter.Image = I
            If C.After > "1/1/1945" Then
                Me.EnAfter.Text = Format(C.After, "short date")
            End If
        Else
            Me.ImAfter.Image = Nothing
            Me.EnAfter.Text = ""
        End If


        ' Each subreport gets its own RPSubList instance. Type selects which list it shows and
        ' ClientId limits it to this client.
        Dim RP As RPSubList

        RP = New RPSubList
        RP.Type = "P"
        RP.ClientId = C.ClientId
        Me.SubPhone.Report = RP

        RP = New RPSubList
        RP.Type = "E"
        RP.ClientId = C.ClientId
        Me.SubEmail.Report = RP

        RP = New RPSubList
        RP.Type = "D"
        RP.ClientId = C.ClientId
        Me.SubDoctor.Report = RP

        ' When a category is empty, its label and field are hidden and every row below it, Notes
        ' included, moves up one slot. The moves run from the bottom up, so each row takes the old
        ' Top of the row above before that row moves. If categories 1 and 3 are both empty, Notes
        ' rises two slots.
        Dim Cat As String
        Cat = C.GetCategory(C.CategoryId1)
        If Cat = "" Then
            Me.LCategory1.Visible = False
            Me.EnCategory1.Visible = False
            Me.LNotes.Top = Me.LCategory6.Top
            Me.EnNotes.Top = Me.LCategory6.Top
            Me.LCategory6.Top = Me.LCategory5.Top
            Me.EnCategory6.Top = Me.LCategory5.Top
            Me.LCategory5.Top = Me.LCategory4.Top
            Me.EnCategory5.Top = Me.LCategory4.Top
            Me.LCategory4.Top = Me.LCategory3.Top
            Me.EnCategory4.Top = Me.LCategory3.Top
            Me.LCategory3.Top = Me.LCategory2.Top
            Me.EnCategory3.Top = Me.LCategory2.Top
            Me.LCategory2.Top = Me.LCategory1.Top
            Me.EnCategory2.Top = Me.LCategory1.Top
        Else
            EnCategory1.Text = Cat
        End If
        Cat = C.GetCategory(C.CategoryId2)
        If Cat = "" Then
            Me.LCategory2.Visible = False
            Me.EnCategory2.Visible = False
            Me.LNotes.Top = Me.LCategory6.Top
            Me.EnNotes.Top = Me.LCategory6.Top
            Me.LCategory6.Top = Me.LCategory5.Top
            Me.EnCategory6.Top = Me.LCategory5.Top
            Me.LCategory5.Top = Me.LCategory4.Top
            Me.EnCategory5.Top = Me.LCategory4.Top
            Me.LCategory4.Top = Me.LCategory3.Top
            Me.EnCategory4.Top = Me.LCategory3.Top
            Me.LCategory3.Top = Me.LCategory2.Top
            Me.EnCategory3.Top = Me.LCategory2.Top
        Else
            EnCategory2.Text = Cat
        End If
        Cat = C.GetCategory(C.CategoryId3)
        If Cat = "" Then
            Me.LCategory3.Visible = False
            Me.EnCategory3.Visible = False
            Me.LNotes.Top = Me.LCategory6.Top
            Me.EnNotes.Top = Me.LCategory6.Top
            Me.LCategory6.Top = Me.LCategory5.Top
            Me.EnCategory6.Top = Me.LCategory5.Top
            Me.LCategory5.Top = Me.LCategory4.Top
            Me.EnCategory5.Top = Me.LCategory4.Top
            Me.LCategory4.Top = Me.LCategory3.Top
            Me.EnCategory4.Top = Me.LCategory3.Top
        Else
            EnCategory3.Text = Cat
        End If
        ' Later blocks shift fewer rows because only the rows below the empty category move.
        Cat = C.GetCategory(C.CategoryId4)
        If Cat = "" Then
            Me.LCategory4.Visible = False
            Me.EnCategory4.Visible = False
            Me.LNotes.Top = Me.LCategory6.Top
            Me.EnNotes.Top = Me.LCategory6.Top
            Me.LCategory6.Top = Me.LCategory5.Top
            Me.EnCategory6.Top = Me.LCategory5.Top
            Me.LCategory5.Top = Me.LCategory4.Top
            Me.EnCategory5.Top = Me.LCategory4.Top
        Else
            EnCategory4.Text = Cat
        End If
        Cat = C.GetCategory(C.CategoryId5)
        If Cat = "" Then
            Me.LCategory5.Visible = False
            Me.EnCategory5.Visible = False
            Me.LNotes.Top = Me.LCategory6.Top
            Me.EnNotes.Top = Me.LCategory6.Top
            Me.LCategory6.Top = Me.LCategory5.Top
            Me.EnCategory6.Top = Me.LCategory5.Top
        Else
            EnCategory5.Text = Cat
        End If
        Cat = C.GetCategory(C.CategoryId6)
        If Cat = "" Then
            Me.LCategory6.Visible = False
            Me.EnCategory6.Visible = False
            ' For the last category only Notes moves, into the slot category 6 held.
            Me.LNotes.Top = Me.LCategory6.Top
            Me.EnNotes.Top = Me.LCategory6.Top
        Else
            EnCategory6.Text = Cat
        End If
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        ' The facility name and practitioner are read again each time a page footer formats.
        Me.LFacility.Text = GetReg("Facility", "")
        Me.EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
