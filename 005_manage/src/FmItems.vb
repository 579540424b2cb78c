''' <summary>
''' Edits one sale item, which may be a session, a class or a plain item. Load fills the fields and
''' the multi-quantity price grid from `Item` when it is set, and a Nothing `Item` means a new
''' entry. The radio-button handlers show or hide fields and restack the buttons for the chosen
''' kind. Price edits stay in the in-memory GridData table until Save runs Valid, writes the item,
''' and then deletes and rewrites its ItemPrices rows. For classes, a second grid lists the item's
''' future calendar appointments, and RefreshClasses rebuilds it after each schedule change.
''' </summary>
Public Class FmItems
    ''' <summary>
    ''' Set by the caller to edit an existing item; when it is Nothing, Save creates the item
    ''' through Items.AddItem and keeps it here, so a later save updates that same item.
    ''' </summary>
    Public Item As CItem = Nothing
    ''' <summary>
    ''' Backing table for GRPrices, holding only quantities above 1; Price is formatted currency for
    ''' display, Price2 the raw value Save writes, and PriceId the key kept in ItemPrices and
    ''' Purchases.
    ''' </summary>
    Private GridData As New DataTable
    ''' <summary>
    ''' Backing table for GRClasses; its columns are added on the first RefreshClasses call and only
    ''' its rows are cleared afterwards.
    ''' </summary>
    Private ClassesGridData As New DataTable
    ''' <summary>
    ''' Stays True while Load sets controls, so checking CBDeactivate from stored data does not
    ''' raise the deactivate prompt.
    ''' </summary>
    Private StartFlag As Boolean = True

    ''' <summary>
    ''' Session layout shows the attendance group, fee, duration and colour, hides the class group,
    ''' and stacks the checkbox and buttons under the add-price button.
    ''' </summary>
    Private Sub RBSession_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBSession.CheckedChanged
        If RBSession.Checked = True Then
            GAttendance.Visible = True
            GClass.Visible = False

            ' Each control sits 4 pixels below the one above it, e.g. PBAddPrice at Top 300 with
            ' Height 25 puts CBDeactivate at 329; the form height then adds 37 below the OK
            ' button.
            CBDeactivate.Top = PBAddPrice.Top + PBAddPrice.Height + 4
            PBOk.Top = CBDeactivate.Top + CBDeactivate.Height + 4
            PBCancel.Top = PBOk.Top
            PBHelp.Top = PBCancel.Top
            Me.Height = PBOk.Top + PBOk.Height + 37

            LFee.Visible = True
            EnFee.Visible = True
            LDuration.Visible = True
            EnDuration.Visible = True
            LDuration2.Visible = True
            LColor.Visible = True
            CmColor.Visible = True

            LPrice.Text = "Price for a single session:"

            EnName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Plain items have no fee, duration, colour or attendance options, and Save stores zero fee
    ''' and duration for them.
    ''' </summary>
    Private Sub RBItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBItem.CheckedChanged
        If RBItem.Checked = True Then
            GClass.Visible = False

            CBDeactivate.Top = PBAddPrice.Top + PBAddPrice.Height + 4
            PBOk.Top = CBDeactivate.Top + CBDeactivate.Height + 4
            PBCancel.Top = PBOk.Top
            PBHelp.Top = PBCancel.Top
            Me.Height = PBOk.Top + PBOk.Height + 37

            GAttendance.Visible = False
            LFee.Visible = False
            EnFee.Visible = False
            LDuration.Visible = False
            EnDuration.Visible = False
            LDuration2.Visible = False
            LColor.Visible = False
            CmColor.Visible = False

            LPrice.Text = "Price for a single item:"

            EnName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Classes show the schedule group, so the checkbox and buttons are stacked below GClass rather
    ''' than below the add-price button.
    ''' </summary>
    Private Sub RBClass_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBClass.CheckedChanged
        If RBClass.Checked = True Then
            GClass.Visible = True

            CBDeactivate.Top = GClass.Top + GClass.Height + 4
            PBOk.Top = CBDeactivate.Top + CBDeactivate.Height + 4
            PBCancel.Top = PBOk.Top
            PBHelp.Top = PBCancel.Top
            Me.Height = PBOk.Top + PBOk.Height + 37

            GAttendance.Visible = True
            LFee.Visible = True
            EnFee.Visible = True
            LDuration.Visible = True
            EnDuration.Visible = True
            LDuration2.Visible = True
            LColor.Visible = True
            CmColor.Visible = True

            LPrice.Text = "Price for a single class:"

            EnName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the price grid's columns and binds it, so it must run before any price rows are
    ''' added.
    ''' </summary>
    Private Sub FormatGridData()

        GridData.Clear()
        GridData.Columns.Clear()

        GridData.Columns.Add("Quantity")
        GridData.Columns.Add("Units")
        GridData.Columns.Add("Price")
        GridData.Columns.Add("Price2")
        GridData.Columns.Add("PriceId")

        GRPrices.DataSource = GridData
        ' Each of the three visible columns gets 30% of the grid's current width, and the grid
        ' then shrinks to 90% plus the record selector and 8 pixels; with a width of 400 the
        ' columns are 120 each and the grid becomes 360 plus the selector plus 8.
        GRPrices.Splits(0).DisplayColumns(0).Width = GRPrices.Width * 0.3
        GRPrices.Splits(0).DisplayColumns(1).Width = GRPrices.Width * 0.3
        GRPrices.Splits(0).DisplayColumns(2).Width = GRPrices.Width * 0.3
        GRPrices.Width = GRPrices.Width * 0.9 + GRPrices.RecordSelectorWidth + 8
        ' Price2 and PriceId are hidden but stay in the row, because Save and the purchase check
        ' in PBRemovePrice_Click read them.
        GRPrices.Splits(0).DisplayColumns(3).Visible = False
        GRPrices.Splits(0).DisplayColumns(4).Visible = False

    End Sub

    Private Sub FmItems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Price As New CADORecordset
        Dim PRow As DataRow
        Dim S As String
        Dim Col As CColors

        ' The grid's columns must exist before the stored prices are loaded into it below.
        FormatGridData()

        If Not (Item Is Nothing) Then
            EnName.Text = Item.Name
            EnFee.Text = Item.CancelFee
            EnDuration.Value = Item.Duration
            CmColor.Value = Item.CalendarColor
            ' Setting Checked raises the matching CheckedChanged handler, which applies that
            ' kind's layout; any code other than S or C is treated as a plain item.
            If Item.ItemCode = "S" Then
                RBSession.Checked = True
            ElseIf Item.ItemCode = "C" Then
                RBClass.Checked = True
                ' Only classes have a schedule list, so the class grid is filled only here and
                ' after schedule changes.
                RefreshClasses()
            Else
                RBItem.Checked = True
            End If
            ' Any stored code other than Y or N shows as automatic, which matches the A that Save
            ' writes.
            If Item.AttendanceCode = "Y" Then
                RBYes.Checked = True
            ElseIf Item.AttendanceCode = "N" Then
                RBNo.Checked = True
            Else
                RBAutomatic.Checked = True
            End If
            EnSalesTax.Text = Item.SalesTax.ToString
            EnMax.Value = CInt(Item.MaxSize)
            EnMin.Value = CInt(Item.MinSize)
            ' Save writes C for a unique rate, so anything that is neither D nor N selects Unique.
            If Item.SalesTaxType = "D" Then
                RBDefault.Checked = True
            ElseIf Item.SalesTaxType = "N" Then
                RBNone.Checked = True
            Else
                RBUnique.Checked = True
            End If
            ' Quantity 1 is the single price shown in EnPrice, and every other quantity becomes a
            ' grid row.
            S = "Select PriceId, Quantity, Price from ItemPrices where ItemId = " & Item.ItemId.ToString
            Price.Open(S, DB)
            Do While Not Price.EOF
                If Price.Fields("Quantity").value = 1 Then
                    EnPrice.Value = Price.Fields("Price").value
                Else
                    PRow = GridData.NewRow
                    PRow.Item("Quantity") = Price.Fields("Quantity").value
                    ' The display text is rounded to 2 places, while Price2 keeps the unrounded
                    ' value so saving does not lose precision.
                    PRow.Item("Price") = Format$(Math.Round(Price.Fields("Price").value, 2), "currency")
                    PRow.Item("Price2") = Price.Fields("Price").value
                    ' The Units label follows the kind selected above, which is why the item kind
                    ' is set before this loop.
                    If RBClass.Checked = True Then
                        PRow.Item("Units") = "Classes"
                    ElseIf RBSession.Checked = True Then
                        PRow.Item("Units") = "Sessions"
                    Else
                        PRow.Item("Units") = "Items"
                    End If
                    PRow.Item("PriceId") = Price.Fields("PriceId").value
                    GridData.Rows.Add(PRow)
                End If
                Price.MoveNext()
            Loop
            Price.Close()
            If Item.VisibleFlag = False Then
                CBDeactivate.Checked = True
            End If
        Else 'New Item
            ' A new item starts with the next colour that CColors offers.
            Col = New CColors
            CmColor.Value = Col.GetNextColor
        End If

        ' The handler does nothing unless RBSession is checked; when it is, the session layout is
        ' applied once more.
        RBSession_CheckedChanged(Me, Nothing)
        ' Cleared only after every programmatic change above, so from here on a user ticking
        ' CBDeactivate gets the confirmation.
        StartFlag = False

    End Sub

    ''' <summary>
    ''' Only a unique rate is editable; leaving Unique clears the text, and Save reads EnSalesTax
    ''' only when Unique is checked.
    ''' </summary>
    Private Sub RBUnique_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBUnique.CheckedChanged
        If RBUnique.Checked = True Then
            EnSalesTax.Enabled = True
        Else
            EnSalesTax.Text = ""
            EnSalesTax.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' The dialog closes only on a successful save, so a failed validation leaves the user's
    ''' entries in place.
    ''' </summary>
    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        If Save = True Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Returns False without writing anything when Valid fails or a rename is refused; otherwise it
    ''' writes the item first and its prices afterwards, keyed on Item.ItemId.
    ''' </summary>
    Private Function Save() As Boolean

        Dim NameChange As Boolean = False, PrevName As String = ""
        Dim Apps As New CADORecordset
        Dim i As Integer
        Dim S As String

        If Not Valid() Then Return False
      
        If Item Is Nothing Then
            Item = Items.AddItem
        Else
            ' A name cannot change once the item is on the calendar or has been purchased, as
            ' reported by IsInUse.
            If Item.Name <> EnName.Text Then
                If Item.IsInUse Then
                    MsgBox("The name may not be changed because it has been added to the Calendar or purchased.", , Security.Title)
                    Return False
                End If
            End If
        End If

        Item.Name = EnName.Text
        ' Colour is stored for every kind, but plain items get zero fee and duration.
        If (RBItem.Checked = True) Then
            Item.CancelFee = 0
            Item.CalendarColor = CmColor.Value
            Item.Duration = 0
        Else
            Item.CancelFee = CDbl(EnFee.Value)
            Item.CalendarColor = CmColor.Value
            Item.Duration = CLng(EnDuration.Value)
        End If
        ' Codes are S, C and I, the same values Load reads back.
        Item.ItemCode = IIf(RBSession.Checked = True, "S", IIf(RBClass.Checked = True, "C", "I"))
        Item.AttendanceCode = IIf(RBNo.Checked = True, "N", IIf(RBYes.Checked = True, "Y", "A"))
        ' The rate is stored only for a unique rate (type C); no tax (N) sets NotTaxable, and
        ' default (D) stores a rate of 0.
        If RBUnique.Checked = True Then
            Item.NotTaxable = False
            Item.SalesTax = CDbl(EnSalesTax.Text)
            Item.SalesTaxType = "C"
        ElseIf RBNone.Checked = True Then
            Item.NotTaxable = True
            Item.SalesTax = 0
            Item.SalesTaxType = "N"
        Else
            Item.NotTaxable = False
            Item.SalesTax = 0
            Item.SalesTaxType = "D"
        End If
        Item.MaxSize = CShort(EnMax.Value)
        Item.MinSize = CShort(EnMin.Value)
        Item.VisibleFlag = Not CBDeactivate.Checked
        Item.Save()

        ' Prices are replaced wholesale: all rows are deleted, then PriceId 0 at quantity 1 from
        ' EnPrice is inserted, then each grid row with its own PriceId, so ids that purchases
        ' refer to are kept.
        S = "Delete from ItemPrices where ItemId = " & Item.ItemId.ToString
        DC.Execute(S)
        S = "Insert into ItemPrices (ItemId, PriceId, Quantity, Price) Values ("
        ' InvariantCulture keeps a period as the decimal separator in the SQL text whatever the
        ' locale, e.g. 12.5 rather than 12,5.
        S = S & Item.ItemId.ToString & ", " & "0, 1, " & CDbl(EnPrice.Value).ToString(System.Globalization.CultureInfo.InvariantCulture) & ")"
        DC.Execute(S)
        ' The loop counter runs from 1 to the row count, so each row is read at index i - 1.
        For i = 1 To GridData.Rows.Count
            S = "Insert into ItemPrices (ItemId, PriceId, Quantity, Price) Values ("
            S = S & Item.ItemId.ToString & ", " & GridData.Rows.Item(i - 1)("PriceId").ToString & ", "
            S = S & GridData.Rows.Item(i - 1)("Quantity").ToString & ", "
            S = S & CDbl(GridData.Rows.Item(i - 1)("Price2")).ToString(System.Globalization.CultureInfo.InvariantCulture) & ")"
            DC.Execute(S)
        Next i

        If (NameChange) Then
            'Update any appointments in the calendar
            S = "Select Key, subject from Appointments where DataKey in ("
            S = S & "Select DataKey from AppointmentData where ItemId = " & Item.ItemId.ToString & ") "
            Apps.Open(S, DB)
            Do While Not Apps.EOF
                ' PrevName is replaced by the new name in each subject, and single quotes are
                ' doubled to fit the SQL string literal.
                S = "Update Appointments Set Subject = '" & Replace(Replace(Apps.Fields("Subject").value, PrevName, Item.Name), "'", "''")
                S = S & "' where Key = " & Apps.Fields("Key").value.ToString
                DC.Execute(S)
                Apps.MoveNext()
            Loop
            MsgBox("You must restart " & Security.Title & " to see the name change in the calendar.", , Security.Title)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Stops at the first failing check, shows its message and returns False; any Yes/No question
    ''' answered No also returns False.
    ''' </summary>
    Private Function Valid() As Boolean
        'validates data

        Dim Called As Boolean = False

        Dim Col As New CColors
        Dim Price As New CADORecordset

        ' EnName is overwritten with the DeQuote result before any check, so the duplicate test
        ' and the saved name both use the cleaned text.
        EnName.Text = DeQuote(EnName.Text, False)
        If EnName.Text.Length = 0 Then
            MsgBox("A valid item name must be entered.", , Security.Title)
            Return False
        End If
        ' The duplicate-name check runs only for new items and ignores case, because Ucase is
        ' applied to the column and ToUpper to the entered name.
        If Item Is Nothing Then
            'Make sure item hasn't been added before
            Price.Open("Select Name from Items where Ucase(Name) = '" & EnName.Text.ToUpper & "'", DB)
            If Not Price.EOF Then
                Price.Close()
                MsgBox("An item with this name already exists.  Please choose a new name.", , Security.Title)
                Return False
            End If
            Price.Close()
        End If


        ' A unique rate must be numeric and below 1, e.g. 0.07 passes while 7 is rejected.
        If RBUnique.Checked = True Then
            If Not IsNumber(EnSalesTax.Text) Then
                MsgBox("A valid sales tax must be entered.", , Security.Title)
                Return False
            ElseIf CDbl(EnSalesTax.Text) >= 1 Then
                MsgBox("A valid sales tax must be entered between 0 and 1.", , Security.Title)
                Return False
            End If
        End If

        ' Sessions and classes both need a duration of at least 1.
        If RBClass.Checked Or RBSession.Checked Then
            If Not IsNumber(EnDuration.Text) OrElse EnDuration.Value < 1 Then
                MsgBox("A valid duration greater than 0 must be specified.", , Security.Title)
                Return False
            End If
        End If

        ' A class also needs a numeric maximum and minimum, each at least 1.
        If RBClass.Checked = True Then
            If Not IsNumber(EnDuration.Text) Then
                MsgBox("A valid duration must be specified.", , Security.Title)
                Return False
            ElseIf Not IsNumber(EnMax.Text) Then
                MsgBox("A valid class maximum must be specified.", , Security.Title)
                Return False
            ElseIf CLng(EnMax.Text) < 1 Then
                MsgBox("A valid class maximum must be specified.", , Security.Title)
                Return False
            ElseIf Not IsNumber(EnMin.Text) Then
                MsgBox("A valid class minimum must be specified.", , Security.Title)
                Return False
            ElseIf CLng(EnMin.Text) < 1 Then
                MsgBox("A valid class minimum must be specified.", , Security.Title)
                Return False
            End If
        End If


        ' A new item passes -1 and an existing item passes its own ItemId, so the item's own
        ' stored colour does not count as a clash; the user may still choose to keep a colour that
        ' is in use.
        If RBItem.Checked = False AndAlso ((Item Is Nothing AndAlso Col.IsColorInUse(CmColor.Value, -1, "I")) OrElse _
           (Not Item Is Nothing AndAlso Col.IsColorInUse(CmColor.Value, Item.ItemId, "I"))) Then
            If MsgBox("Calendar color is already in use. To keep color select Yes, to choose a new color select No.", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then
                Return False
            End If
        End If

        ' Only sessions and items are asked about a zero single price; classes skip this check.
        If Not RBClass.Checked And CDec(EnPrice.Value) = 0 Then
            If MsgBox("Are you sure you want this session/item to be priced at zero?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then
                Return False
            End If
        End If

     
        Return True
    End Function

    ''' <summary>
    ''' FmAddPrice returns the quantity in Sessions and the amount in Price; nothing is added unless
    ''' Sessions is above 0.
    ''' </summary>
    Private Sub PBAddPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAddPrice.Click
        Dim AddPrice As New FmAddPrice
        Dim PRow As DataRow
        Dim I As Integer
        Dim PriceId As Short

        AddPrice.ItemType = IIf(RBClass.Checked = True, "C", IIf(RBSession.Checked = True, "S", "I"))
        AddPrice.ShowDialog()

        If AddPrice.Sessions > 0 Then
            ' Quantity 1 is refused because EnPrice holds the single price, and a quantity already
            ' in the grid is refused too, so grid quantities stay unique.
            If AddPrice.Sessions = 1 Then
                MsgBox("Unable to add price information. Only multiple quantities may be entered. Please specify the price for a one in the box above.")
                Exit Sub
            End If
            For I = 0 To GridData.Rows.Count - 1
                If GridData.Rows.Item(I)("Quantity") = AddPrice.Sessions Then
                    MsgBox("Unable to add price information. This quantity already exists, please edit.")
                    Exit Sub
                End If
            Next
            ' New PriceId. It is the highest PriceId in the grid plus one (ids 1 and 3 give 4).
            ' PriceId 0 is never produced here; it is kept for the single-quantity price.
            If GridData.Rows.Count = 0 Then
                PriceId = 1
            Else
                PriceId = 1
                For I = 0 To GridData.Rows.Count - 1
                    If (GridData.Rows.Item(I)("PriceId") >= PriceId) Then
                        PriceId = GridData.Rows.Item(I)("PriceId") + 1
                    End If
                Next
            End If
            ' The new row is built the same way Load builds rows: rounded display text, raw
            ' Price2, and Units that follow the current kind.
            PRow = GridData.NewRow
            PRow.Item("Quantity") = AddPrice.Sessions
            PRow.Item("Price") = Format$(Math.Round(AddPrice.Price, 2), "currency")
            PRow.Item("Price2") = AddPrice.Price
            If RBClass.Checked = True Then
                PRow.Item("Units") = "Classes"
            ElseIf RBSession.Checked = True Then
                PRow.Item("Units") = "Sessions"
            Else
                PRow.Item("Units") = "Items"
            End If
            PRow.Item("PriceId") = PriceId
            GridData.Rows.Add(PRow)
        End If
    End Sub

    Private Sub PBEditPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBEditPrice.Click
        Dim AddPrice As New FmAddPrice
        Dim I As Integer

        ' Row -1 means no current row, and an empty grid has nothing to edit.
        If (GRPrices.Row = -1) Or (GRPrices.Splits(0).Rows.Count = 0) Then
            MsgBox("A price row must be selected in order to edit.", , Security.Title)
            Exit Sub
        End If

        ' The dialog opens with the selected row's quantity and raw price.
        AddPrice.Sessions = CShort(GRPrices.Columns("Quantity").Value)
        AddPrice.Price = CDbl(GRPrices.Columns("Price2").Value)
        AddPrice.ItemType = IIf(RBClass.Checked = True, "C", IIf(RBSession.Checked = True, "S", "I"))
        AddPrice.ShowDialog()

        ' On a saved item the quantity is fixed once entered; only an unsaved item may change it
        ' here.
        If AddPrice.Sessions > 0 And AddPrice.Sessions <> GRPrices.Columns("Quantity").Value And Not Item Is Nothing Then
            MsgBox("The quantity can not be changed.  Remove the item and add it with the correct quantity.", , Security.Title)
        ElseIf AddPrice.Sessions > 0 Then
            For I = 0 To GridData.Rows.Count - 1
                ' Quantity 1 is always refused, and so is any quantity held by another row;
                ' comparing against the selected row's own quantity lets an unchanged quantity
                ' through.
                If AddPrice.Sessions = 1 Or (GridData.Rows.Item(I)("Quantity") = AddPrice.Sessions And GridData.Rows.Item(I)("Quantity") <> GRPrices.Columns("Quantity").Value) Then
                    MsgBox("Unable to edit price information. A quantity of this amount already exists.")
                    Exit Sub
                End If
            Next
            ' Writes go through the grid columns to the current row, which updates the bound
            ' GridData row that Save reads.
            GRPrices.Columns("Quantity").Value = AddPrice.Sessions
            GRPrices.Columns("Price").Value = Format$(Math.Round(AddPrice.Price, 2), "currency")
            GRPrices.Columns("Price2").Value = AddPrice.Price
            If RBClass.Checked = True Then
                GRPrices.Columns("Units").Value = "Classes"
            ElseIf RBSession.Checked = True Then
                GRPrices.Columns("Units").Value = "Sessions"
            Else
                GRPrices.Columns("Units").Value = "Items"
            End If

        End If
    End Sub

    ''' <summary>
    ''' A double-click does the same as the edit button.
    ''' </summary>
    Private Sub GRPrices_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GRPrices.DoubleClick
        PBEditPrice_Click(Me, Nothing)
    End Sub

    ''' <summary>
    ''' Removes the selected quantity from the grid; the database changes only when Save rewrites
    ''' ItemPrices.
    ''' </summary>
    Private Sub PBRemovePrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRemovePrice.Click
        Dim Prices As New CADORecordset
        Dim S As String
        Dim I As Integer

        If (GRPrices.Row = -1) Or (GRPrices.Splits(0).Rows.Count = 0) Then
            MsgBox("A price row must be selected in order to remove it.", , Security.Title)
            Exit Sub
        End If

        ' For a saved item, a PriceId that Purchases refers to cannot be removed; an unsaved item
        ' has no purchases to check.
        If Not Item Is Nothing Then
            S = "Select PriceId from Purchases where ItemId = " & Item.ItemId.ToString
            S = S & " and PriceId = " & GRPrices.Columns("PriceId").Value.ToString
            Prices.Open(S, DB)
            If Not Prices.EOF Then
                Prices.Close()
                MsgBox("This quantity can not be removed because it is used on an invoice.", , Security.Title)
                Exit Sub
            End If
            Prices.Close()
        End If

        ' Grid quantities are unique, so the first row with the selected quantity is the selected
        ' row.
        For I = 0 To GridData.Rows.Count - 1
            If GridData.Rows.Item(I)("Quantity") = GRPrices.Columns("Quantity").Value Then
                GridData.Rows.Item(I).Delete()
                Exit Sub
            End If
        Next
    End Sub


    ''' <summary>
    ''' Scans every calendar appointment, looks up its ItemId in AppointmentData by DataKey, and
    ''' lists those for this item that have a future date and are not variances.
    ''' </summary>
    Private Sub RefreshClasses()
        Dim App As CAppointment
        Dim Ap As Infragistics.Win.UltraWinSchedule.Appointment
        Dim Apps As New CADORecordset
        Dim PRow, CRow As DataRow
        Dim I, Occurance As Integer

        If ClassesGridData.Columns.Count = 0 Then 'Only add columns once
            ClassesGridData.Columns.Add("DataKey")
            ClassesGridData.Columns.Add("Staff")
            ClassesGridData.Columns.Add("Start Time")
            ClassesGridData.Columns.Add("End Time")
            ClassesGridData.Columns.Add("Day of Week")
        Else
            ClassesGridData.Rows.Clear()
        End If

        ' The columns are set up before this exit, so they exist even when no item is loaded.
        If Item Is Nothing Then Exit Sub 'No Item loaded

        For Each Ap In FMain.DInfo.Appointments
            ' Runs one query per calendar appointment, and the recordset is closed at the end of
            ' each pass so it can be reopened.
            Apps.Open("Select ItemId from AppointmentData where DataKey = '" & Ap.DataKey.ToString & "'", DB)
            If Not Apps.EOF AndAlso Apps.Fields("ItemId").value = Item.ItemId Then
                App = New CAppointment(Ap, DialogStatus.UNKNOWN)
                If App.ItemId = Item.ItemId And App.HasDateInFuture() And Not App.IsVariance Then
                    PRow = ClassesGridData.NewRow()
                    PRow.Item("DataKey") = App.DataKey
                    ' With several staff, Occurance counts the rows already added for the same
                    ' DataKey, so the first row for a key shows the staff at ordinal 0 and the
                    ' second the staff at ordinal 1.
                    If (App.StaffCount > 1) Then
                        Occurance = 0
                        For Each CRow In ClassesGridData.Rows
                            If CRow.Item("DataKey") = App.DataKey Then Occurance = Occurance + 1
                        Next
                        PRow.Item("Staff") = App.Staffs.GetStaffbyOrd(Occurance).Name
                    Else
                        PRow.Item("Staff") = App.Staffs.GetStaffbyOrd(0).Name
                    End If
                    ' Times show in 12-hour form with AM/PM, and the day column holds the
                    ' recurrence text.
                    PRow.Item("Start Time") = Format$(App.StartDateTime, "hh:mm tt")
                    PRow.Item("End Time") = Format$(App.EndDateTime, "hh:mm tt")
                    PRow.Item("Day of Week") = App.GetRecurrenceText(App.Recurrence)
                    ClassesGridData.Rows.Add(PRow)
                End If
            End If
            Apps.Close()
        Next Ap

        ' The first call binds the grid, hides the DataKey column and sets the widths; later calls
        ' only rebind. Edit and remove read the hidden DataKey column.
        If GRClasses.DataSource Is Nothing Then
            GRClasses.SetDataBinding(ClassesGridData, "", False)
            GRClasses.ColumnHeaders = True
            GRClasses.Splits(0).DisplayColumns(0).Visible = False
            GRClasses.Splits(0).DisplayColumns(1).Width = 80
            GRClasses.Splits(0).DisplayColumns(2).Width = 60
            GRClasses.Splits(0).DisplayColumns(3).Width = 60
            GRClasses.Splits(0).DisplayColumns(4).Width = 750
        Else
            GRClasses.Rebind(True)
        End If
    End Sub
    ''' <summary>
    ''' The item is saved first so the appointment can refer to it; the dialog opens for today at
    ''' midnight and lasts EnDuration minutes, e.g. 60 gives 00:00 to 01:00. The class list is
    ''' refreshed even when the save fails.
    ''' </summary>
    Private Sub PBAddSchedule_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBAddSchedule.Click
        If Save() Then
            Dim [When] As Date = Date.Now.Date
            FMain.DInfo.DisplayAppointmentDialog([When], [When].AddMinutes(EnDuration.Value), False)
        End If
        RefreshClasses()
    End Sub

    ''' <summary>
    ''' Finds the appointment with the selected DataKey, then searches its owner's appointments from
    ''' now to one month ahead for an occurrence with that key that is not a variance, and opens
    ''' that occurrence.
    ''' </summary>
    Private Sub PBEditSchedule_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBEditSchedule.Click
        Dim Cap As Infragistics.Win.UltraWinSchedule.Appointment
        Dim Collect As Infragistics.Win.UltraWinSchedule.AppointmentsSubsetCollection
        Dim CI As Integer

        If (GRClasses.Row = -1) Or (GRClasses.Splits(0).Rows.Count = 0) Then
            MsgBox("A class must be selected in order to edit it.", , Security.Title)
            Exit Sub
        End If

        For Each Cap In FMain.DInfo.Appointments
            If Cap.DataKey = GRClasses.Columns(0).Value Then
                Collect = FMain.DInfo.GetAppointmentsInRange(DateTime.Now, DateTime.Now.AddMonths(1).Date, Cap.Owner)

                CI = 0
                If Collect.Count = 0 Then
                    MsgBox("Unable to find Class.", , Security.Title)
                    Exit Sub
                End If
                ' The walk stops at the first matching occurrence; running past the end of the
                ' collection shows the not-found message instead.
                Do While (Collect(CI).DataKey <> GRClasses.Columns(0).Value Or Collect(CI).IsVariance = True)
                    CI = CI + 1
                    If (CI = Collect.Count) Then
                        MsgBox("Unable to find Class.", , Security.Title)
                        Exit Sub
                    End If
                Loop

                FMain.DDay.Tag = "ALL"
                FMain.DInfo.DisplayAppointmentDialog(Collect(CI))
                RefreshClasses()
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes the first calendar appointment with the selected
    ''' DataKey, saves all appointments through FMain and refreshes the list.
    ''' </summary>
    Private Sub PBRemoveSchedule_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBRemoveSchedule.Click
        Dim Cap As Infragistics.Win.UltraWinSchedule.Appointment
        Dim CClass As CAppointment

        If (GRClasses.Row = -1) Or (GRClasses.Splits(0).Rows.Count = 0) Then
            MsgBox("A class must be selected in order to remove it.", , Security.Title)
            Exit Sub
        End If

        If MsgBox("Are you sure you want to delete this class?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then Exit Sub

        For Each Cap In FMain.DInfo.Appointments
            If Cap.DataKey = GRClasses.Columns(0).Value Then
                CClass = New CAppointment(Cap, DialogStatus.EDIT_SINGLE_DLG)
                CClass.DeleteAppointment(True)
                FMain.SaveAppointments()
                RefreshClasses()
                Exit For
            End If
        Next
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_adminsetup_products.html#add")
    End Sub

    ''' <summary>
    ''' Only a user tick after Load asks for confirmation; answering No unticks the box, which runs
    ''' this handler again with Checked False, so the question is not asked twice.
    ''' </summary>
    Private Sub CBDeactivate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBDeactivate.CheckedChanged
        If (CBDeactivate.Checked = True And StartFlag = False) Then
            If MsgBox("Deactivating the item will remove it from lists. Are you sure you want to deactivate the item?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then
                CBDeactivate.Checked = False
            End If
        End If
    End Sub
End Class
