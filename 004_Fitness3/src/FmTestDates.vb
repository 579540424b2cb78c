''' <summary>
''' Lets the user pick up to six distinct test dates for one client, or choose the most-recent
''' option instead. The caller sets ClientId and optionally TestDates before showing the form. Load
''' reads the client's test dates newest first and pre-checks any already in TestDates. OK rebuilds
''' TestDates from the checked items and clears CancelFlag.
''' </summary>
Public Class FmTestDates

    Public ClientId As Int64
    ''' <summary>
    ''' Nothing means the most-recent option; otherwise it holds the chosen dates, and Load uses it
    ''' to pick the radio button.
    ''' </summary>
    Public TestDates() As Date = Nothing
    ''' <summary>
    ''' Stays True unless OK completes, so any other way of closing reports a cancel.
    ''' </summary>
    Public CancelFlag As Boolean = True

    ''' <summary>
    ''' Kept open from Load to FormClosed because PBOk_Click scans it again.
    ''' </summary>
    Dim DsDates As New CADORecordset

    Private Sub FmTestDates_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If TestDates Is Nothing Then
            RBRecent.Checked = True
        Else
            RBSix.Checked = True
        End If

        'Get list of TestDates
        Dim Sql As String = "Select Distinct CDate(int(CreateDate)) from ClientTests where ClientId = " & ClientId.ToString
        Sql &= " order by 1 desc "

        DsDates.Open(Sql, DB)

        Do Until DsDates.EOF

            If TestDates Is Nothing Then
                LBDates.Items.Add(DsDates.Fields(0).Value, False)
            Else
                LBDates.Items.Add(DsDates.Fields(0).Value, TestDates.Contains(CDate(DsDates.Fields(0).Value)))
            End If
            DsDates.MoveNext()

        Loop

    End Sub


    Private Sub FmTestDates_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        DsDates.Close()
    End Sub

    Private Sub RBRecent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBRecent.CheckedChanged
        'Used to enable/disable control
        If RBRecent.Checked = True Then LBDates.Enabled = False
    End Sub

    Private Sub RBSix_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBSix.CheckedChanged
        'Used to enable/disable control
        If RBSix.Checked = True Then LBDates.Enabled = True
    End Sub


    Private Sub LBDates_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles LBDates.ItemCheck

        ' ItemCheck fires before the change, so CheckedItems does not yet include this item; with
        ' six already checked, a seventh is turned back to unchecked.
        If LBDates.CheckedItems.Count >= 6 And e.NewValue = CheckState.Checked Then
            MsgBox("No more than 6 dates may be choosen.", vbOKOnly, Security.Title)
            e.NewValue = CheckState.Unchecked


        End If
    End Sub


    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click

        Dim S As String
        Dim Index As Int16 = 0

        If RBSix.Checked = True And LBDates.CheckedItems.Count = 0 Then
            MsgBox("At least one date must be selected.", vbOKOnly, Security.Title)
            Return
        End If

        If RBSix.Checked = True Then
            ' Sizes the array to the checked count, for example 3 checked items give indexes 0 to
            ' 2.
            ReDim TestDates(LBDates.CheckedItems.Count - 1)
            For Each item As Object In LBDates.CheckedItems
                S = CStr(item)
                ' Each checked item's text is matched to its recordset row by scanning from the
                ' first row, so the stored value is a Date.
                DsDates.MoveFirst()
                Do Until DsDates.Fields(0).Value = S
                    DsDates.MoveNext()
                Loop
                TestDates(Index) = CDate(DsDates.Fields(0).Value)
                Index += 1S
            Next

        Else
            TestDates = Nothing

        End If


        CancelFlag = False
        Me.Close()

    End Sub


End Class
