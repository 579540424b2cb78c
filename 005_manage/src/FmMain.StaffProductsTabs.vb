' Drives the staff, product and facility setup panels of the main form. StaffId holds the staff
' member loaded into PnlStaff, with -1 meaning none, and most staff handlers read it or call
' Staffs.Save on it before changing the selection. Each staff member's calendar appearance and
' visibility live on a DInfo owner keyed by the staff id as a string, which the colour, add and
' print routines change. The product grid is rebuilt from Items through the ItemData table after
' every add, edit or delete. Facility fields are written to settings with SetReg, and the
' FacilityInfo value also feeds the printed schedule's footer.
Imports Infragistics.Win.UltraWinSchedule
Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    Private Sub PBStaffHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBStaffHelp.Click
        ' The topic page is opened inside the help file at HelpPath, so each help button differs
        ' only in the page it passes.
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_adminsetup_staff.html")
    End Sub

    '******************************************************************************************************************************************************
    '*Subroutine:        Resize Staff Info                                                                                                               *
    '*Description:       Resizes the notes box on the staff info panel                                                                                   *
    '******************************************************************************************************************************************************
    Private Sub ResizeStaffInfo()
        ' Stretches the notes box to end 6 pixels above the Add Note button; with the button at
        ' top 400 and the box at top 100 the height becomes 294.
        EnStaffNotes.Height = PBAddStaffNote.Top - EnStaffNotes.Top - 6
    End Sub

    '******************************************************************************************************************************************************
    '*Subroutine:        pnlStaff_Resize                                                                                                                 *
    '*Description:       Handles the resizing of the staff info panel                                                                                    *
    '******************************************************************************************************************************************************
    Private Sub PnlStaff_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PnlStaff.Resize
        Call ResizeStaffInfo()
    End Sub

    '***************************************************************************************************************************************************
    '*Event:          RBStaffUser_CheckChanged                                                                                                         *
    '*Description:    When the radiobutton is checked, makes sure that another user remains an administrator                                           *
    '*Paramaters:     sender - pass by value object                                                                                                    *
    '*                e - pass by value eventargs                                                                                                      *
    '*Returns:        None                                                                                                                             *
    '***************************************************************************************************************************************************
    Private Sub RBStaffUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBStaffUser.CheckedChanged
        ' Blocks demoting the last administrator: the query looks for another practitioner of type
        ' 'A', leaving out both the current staff member and code 1.
        Dim RS As New CADORecordset
        Dim SQL As String
        If RBStaffUser.Checked Then
            SQL = "Select PractitionerType from Practitioner where PractitionerType = 'A' and "
            SQL = SQL & "Practitioner_Code <> " & StaffId.ToString & " and Practitioner_Code <> 1 "
            RS.Open(SQL, DB)
            ' No row means nobody else qualifies, so the administrator button is checked again;
            ' the demotion is undone on screen before anything is saved.
            If RS.EOF Then
                MsgBox("Unable to remove administrative rights from this user.  At least one user must be an administrator.", MsgBoxStyle.OkOnly, Security.Title)
                RBStaffAdministrator.Checked = True
            End If
        End If
    End Sub

    '***************************************************************************************************************************************************
    '*Subroutine:   EnableDisableStaff                                                                                                                 *
    '*Description:  Sets the enabled property to be either disabled or enabled based on the parameter passed in                                        *
    '*Paramaters    Enable - pass by value boolean                                                                                                     *
    '*Returns:      None                                                                                                                               *
    '***************************************************************************************************************************************************
    Private Sub EnableDisableStaff(ByVal Enable As Boolean)
        ' Only direct children of PnlStaff whose type name matches the list are switched, so
        ' labels and other controls keep their state; children of a GroupBox follow it because a
        ' disabled WinForms container disables its contents.
        Dim FForm As Windows.Forms.Control
        For Each FForm In PnlStaff.Controls
            Select Case FForm.GetType.Name
                Case "UltraCalendarCombo", "CheckBox", "ComboBox", "C1TrueDBGrid", "TextBox", "Button", "GroupBox", "UltraColorPicker", "DateTimePicker"
                    FForm.Enabled = Enable
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Print is True to send the schedule to the printer and False to open the preview dialog. The
    ''' selected staff member's week-by-week calendar is produced for the next 14 days.
    ''' </summary>
    Private Sub PrintStaffSchedule(ByVal Print As Boolean)
        Dim I As Integer
        Dim O As Owner = Nothing
        ' Holds each owner's visibility in collection order, so the restore loop at the end can
        ' match entries to owners by index.
        Dim WasVisible As New List(Of Boolean)
        For Each O In DInfo.Owners
            WasVisible.Add(O.Visible)
            ' Only the owner whose key equals the selected staff id stays visible; all other
            ' owners are hidden for the printout.
            If O.Key.Trim = CStr(CmStaff.SelectedItem.id) Then
            Else
                O.Visible = False
            End If
        Next O

        ' A job already in progress blocks a new one.
        If INDoc.IsPrinting Then
            MsgBox("Printer error. Unable to print schedule. Please restart and make sure the printers are configured correctly.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            INDoc.CalendarInfo = DInfo
            INDoc.StartDate = Date.Now
            INDoc.EndDate = Date.Now.AddDays(14)
            ' The printed day runs from 4:00 up to midnight, since TimeSpan(1, 0, 0, 0) is one
            ' full day.
            INDoc.StartTime = New System.TimeSpan(4, 0, 0)
            INDoc.EndTime = New System.TimeSpan(1, 0, 0, 0)
            INDoc.PrintRange = Infragistics.Win.UltraWinSchedule.SchedulePrintRange.SpecifiedDateRange
            INDoc.DrawFilter = New CScheduleDrawFilter
            INDoc.WeeklyLayoutStyle = Infragistics.Win.UltraWinSchedule.WeeklyLayoutStyle.WorkingHourDays
            INDoc.CompressWeekends = Infragistics.Win.DefaultableBoolean.False
            INDoc.TemplateDayView = DDay
            INDoc.TemplateWeekView = DWeek
            INDoc.PrintStyle = Infragistics.Win.UltraWinSchedule.SchedulePrintStyle.Weekly
            INDoc.Header.Margins.Top = 1
            INDoc.Header.Margins.Bottom = 1
            INDoc.Header.Height = 50
            INDoc.Header.TextCenter = "Appointment Calendar for " & CmStaff.SelectedItem.name
            INDoc.Header.TextLeft = " "
            INDoc.Footer.TextRight = "Copyright ElteTo Systems, Inc. 2007-10"
            ' The footer's left text is the FacilityInfo value that SaveFacilityInfo stores.
            INDoc.Footer.TextLeft = GetReg("FacilityInfo", "")
            Try
                If Print Then
                    INDoc.Print()
                Else
                    INPrintPreview.ShowDialog(Me)
                End If
            Catch ex As Exception
                MsgBox("Unable to print: " & ex.Message, MsgBoxStyle.OkOnly, Security.Title)
            End Try
            ' Reset clears every print setting made above, so CalendarLook is set again afterwards
            ' to keep the document linked to the shared look.
            INDoc.Reset()
            INDoc.CalendarLook = DLook
        End If
        ' Owners were hidden above only so the printout shows one staff member; each gets back
        ' the visibility it had.
        For I = 0 To DInfo.Owners.Count - 1
            DInfo.Owners(I).Visible = WasVisible(I)
        Next
    End Sub

    Private Sub PBStaffPrintSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBStaffPrintSchedule.Click
        ' Demo mode only blocks real printing; the View Schedule button still reaches the same
        ' routine in preview mode.
        If Security.Demo = True Then
            MsgBox("Unable to print in demonstration mode.  Please use Print Preview to see the report or purchase the program.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            Call PrintStaffSchedule(True)
        End If
    End Sub

    Private Sub PBStaffViewSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBStaffViewSchedule.Click
        Call PrintStaffSchedule(False)
    End Sub

    Private Sub PBAddStaffNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAddStaffNote.Click
        ' Puts a timestamp header and a blank line in front of the existing notes, so the newest
        ' note is always on top.
        EnStaffNotes.Text = "*** " & Now() & "*** " & vbNewLine & vbNewLine & EnStaffNotes.Text
        EnStaffNotes.Focus()
        ' The caret goes just past the header and its first line break, which is the start of the
        ' blank line, so the user types the new note right under the timestamp.
        EnStaffNotes.SelectionStart = Len(("*** " & Now() & "*** " & vbNewLine))
        EnStaffNotes.SelectionLength = 0
    End Sub

    Private Sub PBStaffPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBStaffPassword.Click
        Dim Form As New FmPassword
        ' The password dialog gets the staff object for the member currently loaded, found by
        ' StaffId.
        Form.Staff = Staffs.GetStaff(StaffId)
        Form.ShowDialog(Me)
    End Sub

    '*************************************************************************************************************************
    '*Subroutine:    DisableFrontOfficeFields                                                                               *
    '*Description:   Whenever a front office staff is looked at, as the controls are ot visible we have to disable them    *
    '*Paramaters:    none                                                                                                   *
    '*Returns:       Nothing                                                                                                *
    '*************************************************************************************************************************
    Private Sub DisableFrontOfficeFields()
        ' Called after EnableDisableStaff(True), so these controls end up disabled even though the
        ' general pass turned them on; changing that order would leave them enabled for front
        ' office staff.
        GWorkHours.Enabled = False
        CmStaffColor.Enabled = False
        PBStaffPrintSchedule.Enabled = False
        PBStaffViewSchedule.Enabled = False
    End Sub

    Private Sub CmStaff_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmStaff.SelectedIndexChanged
        'Only do these actions if we have saved the data
        If StaffId <> -1 AndAlso Staffs.Save(StaffId, PnlStaff) = True Then
            'Set the index so we can find out which user the calendar wants
            If CmStaff.SelectedIndex = 0 Then
                StaffId = -1
                EnableDisableStaff(False)
            Else
                StaffId = CmStaff.SelectedItem.Id
                EnableDisableStaff(True)
                ' Populate fills the panel from the chosen item after the controls are enabled,
                ' and front office staff then have their schedule controls turned off again.
                CmStaff.SelectedItem.Populate(PnlStaff)
                If CmStaff.SelectedItem.FrontOfficeFlag Then
                    Call DisableFrontOfficeFields()
                End If
            End If
            ' StaffChanged is set in every branch, so any change of selection is flagged.
            StaffChanged = True
        ElseIf CmStaff.SelectedIndex = 0 Then
            StaffId = -1
            EnableDisableStaff(False)
            StaffChanged = True
        Else
            StaffId = CmStaff.SelectedItem.Id
            EnableDisableStaff(True)
            CmStaff.SelectedItem.Populate(PnlStaff)
            If CmStaff.SelectedItem.FrontOfficeFlag Then
                Call DisableFrontOfficeFields()
            End If

            StaffChanged = True
        End If
    End Sub

    Private Sub UpdateCalendarColor(ByRef C As System.Drawing.Color)
        Dim newColor As Color = New Color()
        Dim selectedcolor As Color = New Color()
        Dim darkcolor As Color = New Color()
        Dim O As Owner
        ' One colour gives three shades: a very light tint for day cells and working-hour slots,
        ' the colour itself for alternate-month days and non-working slots, and a darker shade for
        ' slot borders.
        newColor = ControlPaint.LightLight(C)
        selectedcolor = C
        darkcolor = ControlPaint.Dark(C)
        Try
            ' The owner is looked up by the staff id as a string key; if no owner has that key the
            ' lookup throws and the method returns without changing anything.
            O = FMain.DInfo.Owners(CStr(StaffId))
        Catch ex As Exception
            Return
        End Try
        ' Color coding for the calendar is controlled by the owners, so change their color attributes
        O.DayAppearance.BackColor = newColor
        O.WorkingHourTimeSlotAppearance.BackColor = newColor
        O.WorkingHourTimeSlotAppearance.BorderColor = darkcolor
        O.AlternateMonthDayAppearance.BackColor = selectedcolor
        O.NonWorkingHourTimeSlotAppearance.BackColor = selectedcolor
        O.NonWorkingHourTimeSlotAppearance.BorderColor = darkcolor
    End Sub

    Private Sub PBAddStaff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAddStaff.Click
        Dim FForm As FmAddStaff
        Dim CForm As CColors
        If Security.Demo Then
            MsgBox("Unable to add staff while in demo mode. When you purchase the program you will be able to add one staff member. Purchase additional staff licenses to add multiple staff.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            ' The staff member on screen is saved first; if that save fails the add dialog is not
            ' shown.
            If StaffId = -1 OrElse Staffs.Save(StaffId, PnlStaff) Then
                FForm = New FmAddStaff
                FForm.ShowDialog(Me)
                If FForm.Canceled Then
                    Exit Sub
                Else
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    ' After a successful add the staff list is rebuilt from storage, and both the
                    ' staff combo and the client combos are refilled so the new member appears
                    ' everywhere.
                    Staffs = Nothing
                    Staffs = New CStaffs
                    Staffs.GetAllStaff()
                    Staffs.PopulateCombo(CmStaff, True, False)
                    PopulateClientCombos()
                    CmStaff.SelectedItem = Staffs.GetStaff(FForm.StaffId)
                    ' Front office staff get no calendar owner, so only other staff are added to
                    ' DInfo.Owners.
                    If Not CmStaff.SelectedItem.FrontOfficeFlag Then
                        DInfo.Owners.Add(Staffs.GetStaff(StaffId).Id, Staffs.GetStaff(StaffId).Name)
                    End If
                    ' Provided we get a valid date back from the staff we will always have a staff startdate. But we have to make sure
                    ' to add the staff only on the right date.
                    If Not CmStaff.SelectedItem.FrontOfficeFlag AndAlso Staffs.GetStaff(CmStaff.SelectedItem.id).StartDate > DInfo.ActiveDay.Date Then
                        DInfo.Owners(CmStaff.SelectedItem.id.ToString()).Visible = False
                    End If

                    'every staff has a unique color assigned to them when they are added
                    CForm = New CColors
                    ' Setting the colour also raises CmStaffColor.ValueChanged, which applies it
                    ' to the calendar unless OnStart is set; the direct call below applies it
                    ' either way.
                    CmStaffColor.Value = CForm.GetNextColor()
                    UpdateCalendarColor(CmStaffColor.Value)
                    StaffChanged = True
                    System.Windows.Forms.Cursor.Current = Cursors.Default
                End If
            End If
        End If
    End Sub

    Private Sub PBDeleteStaff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBDeleteStaff.Click
        Dim I As Integer
        Dim O As Owner

        If StaffId = -1 Then
            MsgBox("A staff member must be selected before they can be deleted.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        ' Staff id 1 is the sample trainer, which is never deleted.
        If StaffId = 1 Then
            MsgBox("The sample trainer may not be deleted. Please purchase the program to add a new staff member.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        'Find the owner for the staff we are about to delete. Get its index in the scheduler collection
        For Each O In DInfo.Owners
            If O.Name = Staffs.GetStaff(StaffId).Name Then
                I = O.Index
                Exit For
            End If
        Next O

        If Staffs.DeleteStaff(StaffId) Then
            Staffs.PopulateCombo(CmStaff, True, False)
            ' StaffId is set to -1 before the combo moves to index 0, so the selection handler
            ' that this change raises does not try to save the deleted record and just clears the
            ' panel.
            StaffId = -1
            CmStaff.SelectedIndex = 0
        End If

        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    Private Sub CmStaffColor_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmStaffColor.ValueChanged
        ' While the form is starting up, colour changes are not sent to the calendar.
        If OnStart Then Exit Sub
        Call UpdateCalendarColor(CmStaffColor.Value)
    End Sub

    Private Sub PBAddWorkHours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAddWorkHours.Click
        Dim SelectedStaff As CStaff
        Dim FForm As FmWorkHours
        FForm = New FmWorkHours
        'Type this as a cstaff but actually pass in a custom control item which represents a staff type
        SelectedStaff = CmStaff.SelectedItem
        FForm.PractitionerCode = SelectedStaff.Id
        ' A new entry; the dialog clears CancelFlag only when it saves.
        FForm.HourId = -1
        FForm.CancelFlag = True
        FForm.ShowDialog(Me)
        If FForm.CancelFlag = False Then
            SelectedStaff.PopulateWorkHours(GRWorkHours)
        End If
    End Sub

    Private Sub PBEditWorkHours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBEditWorkHours.Click
        Dim SelectedStaff As CStaff
        Dim FForm As FmWorkHours
        FForm = New FmWorkHours
        If GRWorkHours.Row = -1 Or GRWorkHours.Splits(0).Rows.Count = 0 Then
            MsgBox("A row must be selected.", vbOKOnly, Security.Title)
            Exit Sub
        End If
        'Type this as a cstaff but actually pass in a custom control item which represents a staff type
        SelectedStaff = CmStaff.SelectedItem
        FForm.PractitionerCode = SelectedStaff.Id
        ' Column 0 of the hours grid holds the id of the work-hours row being edited.
        FForm.HourId = CLng(GRWorkHours.Columns(0).Value)
        ' CancelFlag starts as True, so if the dialog closes without saving, the grid is not
        ' reloaded.
        FForm.CancelFlag = True
        FForm.ShowDialog(Me)
        If FForm.CancelFlag = False Then
            SelectedStaff.PopulateWorkHours(GRWorkHours)
        End If
    End Sub


    Private Sub PBDeleteWorkHours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBDeleteWorkHours.Click
        Dim SQL As String
        Dim SelectedStaff As CStaff
        'Type this as a cstaff but actually pass in a custom control item which represents a staff type
        If GRWorkHours.Row = -1 Or GRWorkHours.Splits(0).Rows.Count = 0 Then
            MsgBox("A time slot must be selected in order to delete.", vbOKOnly, Security.Title)
            Exit Sub
        End If
        If MsgBox("Are you sure you want to delete these work hours?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Columns 4 and 5 hold the start and end times; both have to read as dates before they are
        ' used in the delete.
        If Not IsDate(GRWorkHours.Columns(4).Value) Or Not IsDate(GRWorkHours.Columns(5).Value) Then
            MsgBox("A time slot must be selected in order to delete.", vbOKOnly, Security.Title)
            Exit Sub
        End If
        SelectedStaff = CmStaff.SelectedItem
        ' Deletes every PractitionerHours row for this staff member whose start and end hours
        ' match the selected row; the times are wrapped in # date delimiters.
        SQL = "Delete from PractitionerHours where PractitionerCode = " & SelectedStaff.Id.ToString
        SQL += " and StartHour = #" & GRWorkHours.Columns(4).Value & "# and EndHour = #"
        SQL += GRWorkHours.Columns(5).Value & "# "
        DC.Execute(SQL)
        SelectedStaff.PopulateWorkHours(GRWorkHours)
    End Sub

    Private Sub PBStaffHelp2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBStaffHelp2.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_adminsetup_products.html")
    End Sub

    Private Sub ResizeItems()
        ' Stretches the items grid to end 6 pixels above the Add Item button, the same rule the
        ' staff notes box uses.
        GRItems.Height = PBAddItem.Top - GRItems.Top - 6
    End Sub

    Private Sub pnlClasses_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlClasses.Resize
        Call ResizeItems()
    End Sub

    Private Sub PBAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAddItem.Click
        Dim Form As FmItems
        Form = New FmItems
        Form.ShowDialog(Me)
        ' The grid is rebuilt after the dialog closes whatever the user did, so changes made in
        ' the dialog show up.
        Call PopulateItems()
    End Sub

    Private Sub PBEditItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBEditItem.Click
        Dim Form As FmItems
        Form = New FmItems
        If GRItems.Row = -1 Or GRItems.Splits(0).Rows.Count = 0 Then
            MsgBox("Select an item to edit.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        ' The row's hidden ItemId finds the item, whatever order the grid is sorted in.
        Form.Item = Items.GetItem(GRItems.Columns("ItemId").Value)
        Form.ShowDialog(Me)
        PopulateItems()
    End Sub

    Private Sub GRItems_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GRItems.DoubleClick
        ' Double-clicking a row goes through the edit handler, which ignores the arguments it is
        ' given.
        PBEditItem_Click(Me, Nothing)
    End Sub

    Private Sub PBDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBDeleteItem.Click
        If GRItems.Row = -1 Or GRItems.Splits(0).Rows.Count = 0 Then
            MsgBox("Select an item to delete.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        If MsgBox("Are you sure you want to delete this item?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then Exit Sub
        Dim FItem As CItem
        FItem = Items.GetItem(GRItems.Columns("ItemId").Value)
        ' Items that have been purchased or are on the schedule are kept; only unused items are
        ' deleted and the grid refilled.
        If FItem.IsInUse = True Then
            MsgBox("Unable to delete item. It has either been purchased and/or it is on the schedule.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            Items.DeleteItem(FItem.ItemId)
            PopulateItems()
        End If
    End Sub

    Private Sub PopulateItems()
        Dim I As Integer
        Dim TempRow As DataRow
        Dim Width As Integer = 0
        ' The selected row is kept so it can be selected again after the rebuild.
        Dim Row As Long = GRItems.Row
        Try
            ' The grid is unbound before its table is cleared; if the first unbinding throws, it
            ' waits 100 ms and tries once more.
            GRItems.DataSource = Nothing
        Catch
            System.Threading.Thread.Sleep(100)
            GRItems.DataSource = Nothing
        End Try
        ' The table's rows and columns are both cleared, so the columns are always added fresh in
        ' this order, with ItemId as column 0 and the description as column 1.
        ItemData.Clear()
        ItemData.Columns.Clear()
        ItemData.Columns.Add("ItemId")
        ItemData.Columns.Add("Product Description")
        ItemData.Columns.Add("Price")
        ItemData.Columns.Add("Product Type")
        ItemData.Columns.Add("Tax Status")
        For I = 0 To Items.Count - 1

            Try
                TempRow = ItemData.NewRow()

                TempRow("ItemId") = Items.GetItemFromList(I).ItemId
                TempRow("Product Description") = Items.GetItemFromList(I).Name
                TempRow("Price") = Format(Math.Round(Items.GetItemFromList(I).GetSinglePrice, 2), "currency")
                ' Item code S shows as Session, C as Class, and any other code as Item.
                TempRow("Product Type") = IIf(Items.GetItemFromList(I).ItemCode = "S", "Session", IIf(Items.GetItemFromList(I).ItemCode = "C", "Class", "Item"))
                ' Non-taxable items show the words Not-Taxable; all others show their sales tax
                ' formatted as a percent.
                TempRow("Tax Status") = IIf(Items.GetItemFromList(I).NotTaxable = True, "Not-Taxable", Format(Items.GetItemFromList(I).SalesTax, "percent"))

                ItemData.Rows.Add(TempRow)
            Catch ex As Exception
                ' A failure while building any row shows the message and then End stops the whole
                ' application.
                MsgBox("Err in DataSourceChanged - " & ex.Message, MsgBoxStyle.OkOnly, Security.Title)
                End
            End Try
        Next

        GRItems.DataSource = ItemData
        'Abort if there are no columns
        If GRItems.Columns.Count = 0 Then Exit Sub

        ' Columns from Price onward are sized to fit their contents and locked, and their widths
        ' are added up so the description column can take the space left over.
        For I = 2 To GRItems.Columns.Count - 1
            GRItems.Splits(0).DisplayColumns(I).AutoSize()
            Width += GRItems.Splits(0).DisplayColumns(I).Width
            GRItems.Splits(0).DisplayColumns(I).Locked = True
        Next
        ' For example, a grid 600 wide with a record selector of 17 and other columns adding up to
        ' 250 gives the description 600 - 250 - 17 - 8 = 325, and never less than 100.
        Width = GRItems.Width - Width - GRItems.RecordSelectorWidth - 8
        If Width < 100 Then Width = 100
        ' The ItemId column stays in the table for lookups but is hidden from view.
        GRItems.Splits(0).DisplayColumns(0).Visible = False
        GRItems.Splits(0).DisplayColumns(1).Width = Width
        GRItems.Splits(0).DisplayColumns(1).Locked = True
        ' The old row is selected again only if it still exists after the rebuild, for example
        ' when the last item was just deleted.
        If Row > -1 And Row < ItemData.Rows.Count Then
            GRItems.Row = Row
        End If
    End Sub

    Private Sub PBStaffHelp3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBStaffHelp3.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_adminsetup_facility.html")
    End Sub

    Private Sub ResizeFacility()

    End Sub

    Private Sub SaveFacilityInfo()
        ' Each facility field is stored under its own settings key; FacilityInfo is read back by
        ' the schedule printout.
        SetReg("FacilityInfo", EnFacilityInfo.Text)
        SetReg("Facility", EnFacility.Text)
        SetReg("Slogan", EnSlogan.Text)
        SetReg("Address1", EnAddress1.Text)
        SetReg("Address2", EnAddress2.Text)
        SetReg("Address3", EnAddress3.Text)
        SetReg("City", EnCity.Text)
        SetReg("State", EnState.Text)
        SetReg("Zip", EnZip.Text)
        SetReg("Phone", EnPhone.Text)
        SetReg("Fax", EnFax.Text)
        SetReg("Website", EnWebsite.Text)
        SetReg("FacilityEmail", EnFacilityEmail.Text)
    End Sub
End Class
