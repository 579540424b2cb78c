' Manages a client's face, before and after pictures, and builds the client schedule grid and the
' per-session summary grid. Each picture lives in PicPath as a JPEG named from a prefix and
' Client.ClientId; the load handlers copy a chosen file to that name and show it, and the remove
' handlers delete that same name. For the schedule, PopulateClientScheduleColumns creates the two
' DataTables once and only clears their rows afterwards, and FormatClientScheduleLists binds and
' lays out the grids once and only refreshes them afterwards. AddUnscheduledRows and
' GetAttendedbutUnpurchased query purchases through CADORecordset on DB. The date pickers and
' panel resize rebuild or resize the schedule.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports C1.Win.C1TrueDBGrid

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Shared
Imports System.Threading

Imports System.Windows.Forms

Imports System.Text.RegularExpressions


Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    Private Sub PBLoadFace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBLoadFace.Click
        Dim FN As FileStream
        Dim sname As String
        Dim FullName As String
        Dim ofile As OpenFileDialog = New OpenFileDialog

        ofile.Title = "Select the file for the face image."
        ofile.Filter = "JPEG (*.jpg)|*.jpg"
        ofile.CheckFileExists = True
        ofile.CheckPathExists = True
        ofile.Multiselect = False
        ofile.ShowDialog()
        ' The dialog is created fresh, so FileName stays empty when the user cancels, and the
        ' handler returns before anything is copied.
        If ofile.Filename = "" Then
            Exit Sub
        End If
        ' The name must match the one built in PBRemoveFace_Click. ClientId 42 gives "Face42.jpg",
        ' which is appended straight to PicPath, so PicPath needs its trailing separator.
        sname = "Face" & Client.ClientId & ".jpg"
        FullName = PicPath & sname
        FileCopy(ofile.FileName, FullName)
        ' The image is read from the copy in PicPath rather than from the picked file, so the
        ' screen shows what is stored. The Finally closes the stream even when Image.FromStream
        ' throws on a file that is not a valid image.
        FN = New FileStream(FullName, FileMode.Open, FileAccess.Read)
        Try
            ImFace.Image = Image.FromStream(FN)
        Finally
            FN.Close()
        End Try

    End Sub
    Private Sub PBRemoveFace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRemoveFace.Click
        Dim fname As String
        Dim ex As Exception

        fname = "Face" & Client.ClientId & ".jpg"
        ' Dir returns an empty string when no file matches, so this confirms the stored picture
        ' exists before the user is asked anything.
        If Dir(PicPath & fname) = "" Then
            MsgBox("Face picture does not exist. Can not remove.", , Security.Title)
            Exit Sub
        End If
        If MsgBox("Are you sure you want to remove the picture?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
            ' The picture box is cleared before the file is deleted. A failed Kill is reported,
            ' though the picture has already vanished from the screen while the file stays on disk.
            ImFace.Image = Nothing
            Thread.Sleep(100)
            Try
                Kill(PicPath & fname)
            Catch ex
                MsgBox(ex.Message, , Security.Title)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Follows the same steps as the face loader, but uses the "Before" prefix and ImBefore.
    ''' PBRemoveBefore_Click builds the same file name.
    ''' </summary>
    Private Sub PBLoadBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBLoadBefore.Click
        Dim FN As FileStream
        Dim sname As String
        Dim FullName As String
        Dim ofile As OpenFileDialog = New OpenFileDialog

        ofile.Title = "Select the file for the before image."
        ofile.Filter = "JPEG (*.jpg)|*.jpg"
        ofile.CheckFileExists = True
        ofile.CheckPathExists = True
        ofile.Multiselect = False
        ofile.ShowDialog()
        If ofile.Filename = "" Then
            Exit Sub
        End If
        sname = "Before" & Client.ClientId & ".jpg"
        FullName = PicPath & sname
        FileCopy(ofile.FileName, FullName)
        FN = New FileStream(FullName, FileMode.Open, FileAccess.Read)
        Try
            ImBefore.Image = Image.FromStream(FN)
        Finally
            FN.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same steps as the face loader, but uses the "After" prefix and ImAfter.
    ''' PBRemoveAfter_Click builds the same file name.
    ''' </summary>
    Private Sub PBLoadAfter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBLoadAfter.Click
        Dim FN As FileStream
        Dim sname As String
        Dim FullName As String
        Dim ofile As OpenFileDialog = New OpenFileDialog

        ofile.Title = "Select the file for the after image."
        ofile.Filter = "JPEG (*.jpg)|*.jpg"
        ofile.CheckFileExists = True
        ofile.CheckPathExists = True
        ofile.Multiselect = False
        ofile.ShowDialog()
        If ofile.Filename = "" Then
            Exit Sub
        End If
        sname = "After" & Client.ClientId & ".jpg"
        FullName = PicPath & sname
        FileCopy(ofile.FileName, FullName)
        FN = New FileStream(FullName, FileMode.Open, FileAccess.Read)
        Try
            ImAfter.Image = Image.FromStream(FN)
        Finally
            FN.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Removes the stored before picture by the same rules as the face removal, including clearing
    ''' the box before calling Kill.
    ''' </summary>
    Private Sub PBRemoveBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRemoveBefore.Click
        Dim fname As String
        Dim ex As Exception

        fname = "Before" & Client.ClientId & ".jpg"
        If Dir(PicPath & fname) = "" Then
            MsgBox("Before picture does not exist. Can not remove.", , Security.Title)
            Exit Sub
        End If
        If MsgBox("Are you sure you want to remove the picture?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
            ImBefore.Image = Nothing
            Thread.Sleep(100)
            Try
                Kill(PicPath & fname)
            Catch ex
                MsgBox(ex.Message, , Security.Title)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Removes the stored after picture by the same rules as the face removal.
    ''' </summary>
    Private Sub PBRemoveAfter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRemoveAfter.Click
        Dim fname As String
        Dim ex As Exception

        fname = "After" & Client.ClientId & ".jpg"
        If Dir(PicPath & fname) = "" Then
            MsgBox("After picture does not exist. Can not remove.", , Security.Title)
            Exit Sub
        End If
        If MsgBox("Are you sure you want to remove the picture?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
            ImAfter.Image = Nothing
            Thread.Sleep(100)
            Try
                Kill(PicPath & fname)
            Catch ex
                MsgBox(ex.Message, , Security.Title)
            End Try
        End If
    End Sub

#Region "Help"
    Private Sub PBClientHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientHelp.Click
        ' Opens the client database topic inside the help file at HelpPath.
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_clientmgmt_database.html")
    End Sub

    Private Sub PBClientHelp4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientHelp4.Click
        ' Opens the client schedule topic inside the help file at HelpPath.
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_clientmgmt_schedule.html")
    End Sub
#End Region

#Region "GRClientSchedule"
    ''' <summary>
    ''' Any change to either date bound rebuilds the whole schedule for the new range.
    ''' </summary>
    Private Sub CmClientStart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmClientStart.ValueChanged
        PopulateClientSchedule()
    End Sub

    Private Sub CmClientEnd_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmClientEnd.ValueChanged
        PopulateClientSchedule()
    End Sub

    Private Sub ResizeClientSchedule()
        ' The summary grid follows the panel width less 20. The schedule grid keeps its top and
        ' stretches down to stop 6 pixels above the add button.
        GRClientScheduleSummary.Width = pnlClientSchedule.Width - 20
        GRClientSchedule.Height = PBClientSchAdd.Top - GRClientSchedule.Top - 6

    End Sub

    Private Sub pnlClientSchedule_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlClientSchedule.Resize
        ResizeClientSchedule()
    End Sub

    Private Sub PopulateClientScheduleColumns()
        Dim stat As CStatus

        ' Columns are added only on the first call. Later calls only empty the rows, so the column
        ' set, including one summary column per StatusList entry, is fixed after the first build.
        If GRClientScheduleGridData.Columns.Count = 0 Then
            ' Columns added by name alone are String columns. FormatClientScheduleLists depends on
            ' these positions: keys at 0 to 3, Date 4, Time 5, Session Name 6, Status 7, DateSort
            ' 8.
            GRClientScheduleGridData.Columns.Add("DataKey")
            GRClientScheduleGridData.Columns.Add("OwnerKey")
            GRClientScheduleGridData.Columns.Add("StartDate")
            GRClientScheduleGridData.Columns.Add("EndDate")
            GRClientScheduleGridData.Columns.Add("Date")
            GRClientScheduleGridData.Columns.Add("Time")
            GRClientScheduleGridData.Columns.Add("Session Name")
            GRClientScheduleGridData.Columns.Add("Status")
            GRClientScheduleGridData.Columns.Add("DateSort")

            GRClientScheduleSummaryGridData.Columns.Add("Session Name")

            GRClientScheduleSummaryGridData.Columns.Add("Unpurchased")
            GRClientScheduleSummaryGridData.Columns.Add("Purchased but Unscheduled")
            GRClientScheduleSummaryGridData.Columns.Add("Attended but Unpurchased")

            For Each stat In StatusList
                GRClientScheduleSummaryGridData.Columns.Add(stat.Text)

            Next
            ' Session Name is the primary key, so the summary table rejects a second row with the
            ' same session name.
            GRClientScheduleSummaryGridData.PrimaryKey = New DataColumn() {GRClientScheduleSummaryGridData.Columns(0)}
        Else
            GRClientScheduleGridData.Rows.Clear()
            GRClientScheduleSummaryGridData.Rows.Clear()
        End If
    End Sub

    Private Sub FormatClientScheduleLists()
        Dim Width As Integer = 0
        Dim I As Integer

        ' A grid is bound and laid out only while it has no data source. After that, new rows only
        ' need a Refresh.
        If GRClientSchedule.DataSource Is Nothing Then
            GRClientSchedule.SetDataBinding(GRClientScheduleGridData, "", False)

            GRClientSchedule.ColumnHeaders = True

            GRClientSchedule.Splits(0).DisplayColumns(0).Visible = False
            GRClientSchedule.Splits(0).DisplayColumns(1).Visible = False
            GRClientSchedule.Splits(0).DisplayColumns(2).Visible = False
            GRClientSchedule.Splits(0).DisplayColumns(3).Visible = False
            GRClientSchedule.Splits(0).DisplayColumns(8).Visible = False

            ' DateSort is a String column, so the view sorts it as text, and its values must be
            ' written so that text order matches date order.
            GRClientSchedule.DataSource.defaultview.sort = "DateSort"

            ' With nine columns this runs from 4 to 7. Status gets 150 and Date and Time get 75
            ' each, so 300 is summed; Session Name is skipped because it receives the remainder
            ' below.
            For I = 4 To GRClientSchedule.Columns.Count - 2
                If I = 7 Then
                    GRClientSchedule.Splits(0).DisplayColumns(I).Width = 150
                Else
                    GRClientSchedule.Splits(0).DisplayColumns(I).Width = 75
                End If
                If I <> 6 Then
                    Width = Width + GRClientSchedule.Splits(0).DisplayColumns(I).Width
                End If
            Next
            ' Session Name takes the space left over. For a grid 700 wide with a record selector
            ' 17 wide: 700 - 300 - 17 - 8 = 375.
            GRClientSchedule.Splits(0).DisplayColumns(6).Width = GRClientSchedule.Width - Width - GRClientSchedule.RecordSelectorWidth - 8
            GRClientSchedule.Columns(8).SortDirection = SortDirEnum.Ascending
            ' User sorting is turned off, so rows keep the DateSort order set on the view.
            GRClientSchedule.AllowSort = False
        Else
            GRClientSchedule.Refresh()
        End If

        If GRClientScheduleSummary.DataSource Is Nothing Then
            GRClientScheduleSummary.SetDataBinding(GRClientScheduleSummaryGridData, "", False)
            GRClientScheduleSummary.ColumnHeaders = True

            GRClientScheduleSummary.Splits(0).ColumnCaptionHeight = GRClientScheduleSummary.Splits(0).ColumnCaptionHeight * 2   ' Two lines in header.
            GRClientScheduleSummary.DataSource.defaultview.sort = "Session Name"
            GRClientScheduleSummary.Columns(0).SortDirection = SortDirEnum.Ascending
            Width = 0
            ' Column 0 is left out here because it later receives the leftover width.
            For I = 1 To GRClientScheduleSummary.Columns.Count - 1

                GRClientScheduleSummary.Splits(0).DisplayColumns(I).HeadingStyle.HorizontalAlignment = AlignHorzEnum.Center
                GRClientScheduleSummary.Splits(0).DisplayColumns(I).Style.HorizontalAlignment = AlignHorzEnum.Center

                GRClientScheduleSummary.Splits(0).DisplayColumns(I).AutoSize()
                ' A caption with a space wraps onto the two-line header, so its autosized width is
                ' cut to 70%: for example, 200 becomes 140.
                If GRClientScheduleSummary.Columns(I).Caption.Contains(" ") Then
                    GRClientScheduleSummary.Splits(0).DisplayColumns(I).Width = GRClientScheduleSummary.Splits(0).DisplayColumns(I).Width * 0.7
                End If

                Width = Width + GRClientScheduleSummary.Splits(0).DisplayColumns(I).Width
            Next
            ' Session Name gets the rest of the width, but never less than 100. With a summary 800
            ' wide and other columns totalling 600: 800 - 600 - 15 = 185.
            Width = GRClientScheduleSummary.Width - Width - 15

            If Width < 100 Then
                Width = 100
            End If
            GRClientScheduleSummary.Splits(0).DisplayColumns(0).Width = Width
        Else
            GRClientScheduleSummary.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Returns how many attended sessions of the named item are not covered by purchases, and never
    ''' returns less than zero.
    ''' </summary>
    Private Function GetAttendedbutUnpurchased(ByVal Attended As Long, ByVal SessionName As String) As Long
        Dim RS As CADORecordset = New CADORecordset
        Dim Purchased As Long
        Dim SQL As String

        ' Total units bought by the client for items with this name, not counting ItemCode 'I':
        ' purchase quantity times the quantity in the chosen price row. The quote is doubled so
        ' the name stays a valid SQL literal.
        SQL = "Select Sum(Purchases.Quantity * ItemPrices.Quantity) "
        SQL = SQL & "from Purchases, Items, "
        SQL = SQL & "ItemPrices where Items.ItemId = Purchases.ItemId and Items.ItemId = "
        SQL = SQL & "ItemPrices.ItemId and ItemPrices.PriceId = Purchases.PriceId and ItemCode <> 'I' "
        SQL = SQL & "and Purchases.ClientId = " & Client.ClientId
        SQL = SQL & " and Name = '" & Replace(SessionName, "'", "''") & "'"

        RS.Open(SQL, DB)
        ' SUM yields NULL when no rows match, which is counted as zero units.
        If IsDBNull(RS.Fields(0).Value) Then
            Purchased = 0
        Else
            Purchased = RS.Fields(0).Value
        End If
        RS.Close()

        ' Units on invoices with status 'V' are taken back out of the purchased total.
        SQL = "Select [Name], Sum(Purchases.Quantity * ItemPrices.Quantity) as Q, Items.ItemId "
        SQL = SQL & "from Purchases, Items, Invoices, "
        SQL = SQL & "ItemPrices where Items.ItemId = Purchases.ItemId and Items.ItemId = "
        SQL = SQL & "ItemPrices.ItemId and ItemPrices.PriceId = Purchases.PriceId and ItemCode <> 'I' "
        SQL = SQL & "and Purchases.ClientId = " & Client.ClientId & " and Invoices.InvoiceId = "
        SQL = SQL & "Purchases.InvoiceId and InvoiceStatus = 'V' and Items.Name = '"
        SQL = SQL & Replace(SessionName, "'", "''") & "' group by [Name], Items.ItemId order by [Name] "

        RS.Open(SQL, DB)
        If Not RS.EOF Then
            If Not IsDBNull(RS.Fields(1).Value) Then
                Purchased = Purchased - RS.Fields(1).Value
            End If
        End If
        RS.Close()

        ' For example, with Attended 5, 8 units bought and 2 on 'V' invoices, Purchased is 6, so 5
        ' - 6 = -1, which is clamped to 0. With 3 units bought and none on 'V' invoices, the
        ' result is 2.
        If Purchased < 0 Then
            Purchased = 0
        End If
        GetAttendedbutUnpurchased = CType(Attended - Purchased, Long)
        If GetAttendedbutUnpurchased < 0 Then
            GetAttendedbutUnpurchased = 0
        End If

    End Function

    ''' <summary>
    ''' Adds one summary row for each purchased item, grouped by name and ItemId. Cancel-fee
    ''' purchases and ItemCode 'I' items are left out.
    ''' </summary>
    Private Sub AddUnscheduledRows()
        Dim AppConn As CAppointment
        Dim App As Appointment
        Dim RS As CADORecordset = New CADORecordset
        Dim RS2 As CADORecordset = New CADORecordset
        Dim Cnt As Integer
        Dim AppCnt As Long
        Dim SQL As String
        Dim Row As DataRow

        SQL = "Select [Name], Sum(Purchases.Quantity * ItemPrices.Quantity) as Q, Items.ItemId "
        SQL = SQL & "from Purchases, Items, "
        SQL = SQL & "ItemPrices where Items.ItemId = Purchases.ItemId and Items.ItemId = "
        SQL = SQL & "ItemPrices.ItemId and ItemPrices.PriceId = Purchases.PriceId and ItemCode <> 'I' "
        SQL = SQL & "and Purchases.ClientId = " & Client.ClientId
        SQL = SQL & " and not Purchases.Description like 'Cancel Fee%' "
        SQL = SQL & " group by [Name], Items.ItemId order by [Name], Items.ItemId "

        RS.Open(SQL, DB)
        While Not RS.EOF
            ' AppCnt starts as the item's total purchased units, and the per-item query below
            ' subtracts the units on 'V' invoices.
            AppCnt = RS.Fields(1).Value
            SQL = "Select [Name], Sum(Purchases.Quantity * ItemPrices.Quantity) as Q, Items.ItemId "
            SQL = SQL & "from Purchases, Items, Invoices, "
            SQL = SQL & "ItemPrices where Items.ItemId = Purchases.ItemId and Items.ItemId = "
            SQL = SQL & "ItemPrices.ItemId and ItemPrices.PriceId = Purchases.PriceId and ItemCode <> 'I' "
            SQL = SQL & "and Purchases.ClientId = " & Client.ClientId & " and Invoices.InvoiceId = "
            SQL = SQL & "Purchases.InvoiceId and InvoiceStatus = 'V' and Purchases.ItemId = "
            SQL = SQL & RS.Fields("ItemId").value.ToString()
            SQL = SQL & " and not Purchases.Description like 'Cancel Fee%' "
            SQL = SQL & " group by [Name], Items.ItemId order by [Name] "

            RS2.Open(SQL, DB)
            If Not RS2.EOF Then
                If Not IsDBNull(RS2.Fields(1).Value) Then
                    AppCnt = AppCnt - RS2.Fields(1).Value
                End If
            End If
            ' Clamping at zero keeps the item from showing a negative count of remaining units.
            If AppCnt < 0 Then
                AppCnt = 0
            End If
            RS2.Close()

            Row = GRClientScheduleSummaryGridData.NewRow()
            Row("Session Name") = RS.Fields(0).Value
            ' These are the client's appointments for this item. Each DataKey is matched to a
            ' loaded appointment in DInfo.Appointments so its scheduled count can be taken.
            SQL = "Select Appointments.DataKey, AppointmentClients.EndDate from Appointments, AppointmentData, AppointmentClients where "
            SQL = SQL & "Appointments.DataKey = AppointmentData.DataKey and Appointments.DataKey = "
            SQL = SQL & "AppointmentClients.DataKey and ItemId = " & RS.Fields("ItemId").value.ToString
            SQL = SQL & " and ClientId = " & Client.ClientId.ToString
            RS2.Open(SQL, DB)

            ' Unpurchased holds the negated unit count as text. Purchased but Unscheduled starts
            ' at the full count and is reduced below.
            Row(1) = (AppCnt * (-1)).ToString
            Row(2) = AppCnt

            While Not RS2.EOF
                For Each App In DInfo.Appointments
                    If (App.DataKey = RS2.Fields("DataKey").Value) Then
                        AppConn = New CAppointment(App, DialogStatus.UNKNOWN)
                        ' The columns hold strings, and Option Strict Off lets this subtraction
                        ' convert the values. For example, 7 units with appointments scheduling 4
                        ' and then 5 gives 3, then -2, which is clamped to 0.
                        Row(2) = Row(2) - AppConn.GetScheduledCount(Client.ClientId, CType(RS2.Fields("EndDate").Value, Date))
                        If Row(2) <= 0 Then
                            Row(2) = 0
                        End If
                        Exit For
                    End If
                Next
                ' Once nothing is left unscheduled, the remaining appointments cannot change the
                ' row, so the scan stops.
                If Row(2) = 0 Then
                    Exit While
                End If
                RS2.MoveNext()
            End While
            RS2.Close()
            ' Every status column from index 3 onward starts at "0" for the new row.
            For Cnt = 3 To GRClientScheduleSummaryGridData.Columns.Count - 1
                Row(Cnt) = "0"
            Next
            GRClientScheduleSummaryGridData.Rows.Add(Row)
            RS.MoveNext()
        End While
        RS.Close()
    End Sub


#End Region

End Class
