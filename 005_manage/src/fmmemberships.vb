''' <summary>
''' Lists, adds, edits and deletes the membership rows of one client in the grid GRMemberships.
''' ClientId must be set before the form loads, because every query filters on it. Add and Edit both
''' open FmAddFee modally and read its fields back unless it returns Cancel. They then build SQL
''' text, run it through DC, and call RefreshList to reopen the recordset and rebind the grid.
''' Delete and Edit act on the grid's current row.
''' </summary>
Public Class FmMemberships
    Public ClientId As Long

    ''' <summary>
    ''' Reopened by every RefreshList call, so the grid always shows the data of the latest query.
    ''' </summary>
    Dim DsMemberships As New CADORecordset
    Private Sub RefreshList()
        ' MembershipId is selected first so it lands in column 0, which is hidden below but still
        ' readable by Delete and Edit.
        Dim strSQL As String = "Select MembershipId, Description, Fee, StartDate, EndDate from Membership" & _
                                " where ClientId = " & ClientId.ToString
        DsMemberships.Open(strSQL, DB)
        GRMemberships.DataSource = DsMemberships.DTable
        GRMemberships.Splits(0).DisplayColumns(0).Visible = False
        GRMemberships.Columns("Fee").NumberFormat = "Currency"
        GRMemberships.Columns("StartDate").Caption = "Start Date"
        GRMemberships.Columns("StartDate").NumberFormat = "Short Date"
        GRMemberships.Columns("EndDate").Caption = "End Date"
        GRMemberships.Columns("EndDate").NumberFormat = "Short Date"

        ' The fractions add up to 0.95 of the grid width. On an 800-wide grid that gives
        ' Description 440, Fee 80, and 120 for each date column.
        GRMemberships.Splits(0).DisplayColumns("Description").Width = GRMemberships.Width * 0.55
        GRMemberships.Splits(0).DisplayColumns("Fee").Width = GRMemberships.Width * 0.1
        GRMemberships.Splits(0).DisplayColumns("StartDate").Width = GRMemberships.Width * 0.15
        GRMemberships.Splits(0).DisplayColumns("EndDate").Width = GRMemberships.Width * 0.15

    End Sub

    Private Sub FmMemberships_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RefreshList()

    End Sub

    Private Sub PBDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBDelete.Click
        Dim strSql As String
        ' Row is -1 when there is no current row. The count check covers an empty grid.
        If GRMemberships.Row = -1 Or _
            GRMemberships.Splits(0).Rows.Count = 0 Then
            MsgBox("A row must be selected in order to delete.", , Security.Title)
            Exit Sub
        End If

        ' Both ClientId and MembershipId are matched because MembershipId values are only numbered
        ' within one client (see Max in PBAdd_Click).
        strSql = "Delete from Membership where ClientId = " & ClientId.ToString & " and MembershipId = "
        strSql = strSql & GRMemberships.Columns("MembershipId").Value.ToString

        DC.Execute(strSql)

        RefreshList()

    End Sub

    Private Sub PBAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAdd.Click
        Dim FrmAddMembership As New FmAddFee
        Dim nextIdRec As New CADORecordset
        Dim strSql As String
        Dim nextId As Long

        FrmAddMembership.ClientId = ClientId
        FrmAddMembership.ShowDialog(Me)

        ' On Cancel nothing is written and the grid is left as it was.
        If FrmAddMembership.DialogResult = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        ' The new id is one more than this client's largest. Existing ids 1, 2, 5 give 6, and a
        ' client with no rows gets 1 through the EOF/DBNull branch.
        strSql = "Select Max(MembershipId) from Membership where ClientId = " & ClientId.ToString
        nextIdRec.Open(strSql, DB)
        If nextIdRec.EOF OrElse IsDBNull(nextIdRec.Fields(0).Value) Then
            nextId = 1
        Else
            nextId = nextIdRec.Fields(0).Value + 1
        End If
        nextIdRec.Close()

        ' Single quotes in Description are doubled so they stay inside the SQL string literal. Fee
        ' uses the invariant culture so the decimal separator is always a dot whatever the user's
        ' locale.
        strSql = "Insert into Membership (ClientId, MembershipId, Description, Fee, StartDate, EndDate)" & _
            " Values ( " & _
            ClientId.ToString & ", " & _
            nextId.ToString & ", '" & _
            Replace(FrmAddMembership.Description, "'", "''") & "', " & _
            FrmAddMembership.Fee.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", "
        ' Dates are written as #MM/dd/yyyy# literals, month first regardless of locale.
        strSql = strSql & Format(FrmAddMembership.StartDate, "\#MM\/dd\/yyyy\#") & ", " & _
            Format(FrmAddMembership.EndDate, "\#MM\/dd\/yyyy\#") & ")"

        DC.Execute(strSql)

        RefreshList()

    End Sub

    Private Sub PBEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBEdit.Click
        Dim strSQL As String
        Dim FrmEditMembership As New FmAddFee
        If GRMemberships.Row = -1 Or _
            GRMemberships.Splits(0).Rows.Count = 0 Then
            MsgBox("A row must be selected in order to edit.", , Security.Title)
            Exit Sub
        End If


        FrmEditMembership.ClientId = ClientId
        ' The dialog is prefilled from the current grid row so the user edits the existing values.
        FrmEditMembership.MembershipId = GRMemberships.Columns("MembershipId").Value
        FrmEditMembership.Description = GRMemberships.Columns("Description").Value
        FrmEditMembership.StartDate = GRMemberships.Columns("StartDate").Value
        FrmEditMembership.EndDate = GRMemberships.Columns("EndDate").Value
        FrmEditMembership.Fee = GRMemberships.Columns("Fee").Value

        FrmEditMembership.ShowDialog(Me)
        If FrmEditMembership.DialogResult = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        strSQL = "Update Membership Set Description = '" & Replace(FrmEditMembership.Description, "'", "''") & _
            "', Fee = " & FrmEditMembership.Fee.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", StartDate = " & _
            Format(FrmEditMembership.StartDate, "\#MM\/dd\/yyyy\#") & ", EndDate = " & _
            Format(FrmEditMembership.EndDate, "\#MM\/dd\/yyyy\#") & " where ClientId = " & ClientId.ToString & _
            " and "
        ' MembershipId comes back from the dialog, which was given the selected row's id above.
        strSQL = strSQL & "MembershipId = " & FrmEditMembership.MembershipId.ToString
        DC.Execute(strSQL)

        RefreshList()

    End Sub

End Class
