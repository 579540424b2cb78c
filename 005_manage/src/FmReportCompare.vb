''' <summary>
''' Sets two date ranges on the Rpt object: a previous period in StartDate–EndDate and a current
''' period in StartDate2–EndDate2, picked from month, quarter or year presets or from custom
''' pickers. Rpt must be assigned before OK is clicked, and CancelFlag stays True unless the OK
''' handler runs.
''' </summary>
Public Class FmReportCompare

    Public Rpt As CReport
    Public CancelFlag As Boolean = True

    ''' <summary>
    ''' The labels and the four pickers are editable only while the custom option is selected.
    ''' </summary>
    Private Sub RBCustom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBCustom.CheckedChanged
        Label1.Enabled = RBCustom.Checked
        Label2.Enabled = RBCustom.Checked
        Label3.Enabled = RBCustom.Checked
        Label4.Enabled = RBCustom.Checked
        CmStart1.Enabled = RBCustom.Checked
        CmEnd1.Enabled = RBCustom.Checked
        CmStart2.Enabled = RBCustom.Checked
        CmEnd2.Enabled = RBCustom.Checked
    End Sub

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        If RBMonth.Checked Then
            Dim tmpDate As DateTime = Date.Now
            Rpt.EndDate2 = tmpDate
            ' Steps back to the first of this month, e.g. on the 15th it adds -14 days; the time
            ' of day from Now is kept.
            tmpDate = tmpDate.AddDays((tmpDate.Day - 1) * (-1))
            Rpt.StartDate2 = tmpDate
            ' The day before the first is the last day of last month, whose first is found the
            ' same way.
            tmpDate = tmpDate.AddDays(-1)
            Rpt.EndDate = tmpDate
            tmpDate = tmpDate.AddDays((tmpDate.Day - 1) * (-1))
            Rpt.StartDate = tmpDate
        ElseIf RBQuarter.Checked Then
            Dim tmpDate As DateTime = Date.Now
            Rpt.EndDate2 = tmpDate
            If tmpDate.Month < 4 Then
                Rpt.StartDate2 = CDate("1/1/" & tmpDate.Year.ToString)
            ElseIf tmpDate.Month < 7 Then
                Rpt.StartDate2 = New DateTime(tmpDate.Year, 4, 1)
            ElseIf tmpDate.Month < 10 Then
                Rpt.StartDate2 = New DateTime(tmpDate.Year, 7, 1)
            Else
                Rpt.StartDate2 = New DateTime(tmpDate.Year, 10, 1)
            End If
            tmpDate = Rpt.StartDate2.AddDays(-1)
            Rpt.EndDate = tmpDate
            ' Example: current quarter from Apr 1 gives a previous quarter of Jan 1 to Mar 31.
            tmpDate = Rpt.StartDate2.AddMonths(-3)
            Rpt.StartDate = tmpDate
        ElseIf RBYear.Checked Then
            Rpt.EndDate2 = System.DateTime.Now
            Rpt.StartDate2 = CDate("1/1/" & System.DateTime.Now.Year.ToString)
            ' The previous range is the whole prior year, ending the day before Jan 1.
            Rpt.EndDate = Rpt.StartDate2.AddDays(-1)
            Rpt.StartDate = Rpt.StartDate2.AddYears(-1)
        Else
            Rpt.StartDate = CmStart1.Value
            Rpt.EndDate = CmEnd1.Value
            Rpt.StartDate2 = CmStart2.Value
            Rpt.EndDate2 = CmEnd2.Value
        End If
        CancelFlag = False
        Close()
    End Sub

End Class
