' Form that lists logged activity between two dates and prints or previews an activity report for
' the same range. On load the range runs from the first of the current month to now, and any
' change to either date reloads the list through Audit.GetList. The Print and View buttons share
' one handler, which builds a CReport from both dates and then prints it or shows it in an
' FmReport dialog, except that the demo copy refuses to print.
Partial Public Class FmActivityLog

    Private Sub FmActivityLog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' DatePart with DateInterval.Day gives the day of the month, so on the 17th this adds -17
        ' + 1 = -16 days, landing on the 1st at the current time of day.
        EnStart.Value = DateAdd(DateInterval.Day, DatePart(DateInterval.Day, Now(), FirstDayOfWeek.Sunday) * -1 + 1, Now())
        EnEnd.Value = Now()
    End Sub

    Private Sub PBDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBDone.Click
        Me.Close()
    End Sub

    Private Sub EnEnd_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnEnd.ValueChanged, EnStart.ValueChanged
        ' A change to either the start date or the end date reloads the list.
        Audit.GetList(LBActivity, EnStart.Text, EnEnd.Text, "", "")
    End Sub

    Private Sub PBPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBPrint.Click, PBView.Click
        Dim b As Boolean = False
        Dim RPT As New CReport
        Dim FO As FmReport
        ' Only the button named "PBPrint" prints; any other sender, namely PBView, previews.
        If sender.name = "PBPrint" Then b = True
        If Security.Demo And b Then
            MsgBox("Reports may not be printed from the Demonstration Copy. Please contact " + GetReg("Supplier", "ElteTo Systems, Inc.") + " at " + GetReg("SupplierPhone", "(800)555-0100") + " to purchase " + Security.Title + ".", MsgBoxStyle.OkOnly, Security.Title)
        Else
            RPT.StartDate = EnStart.Value
            RPT.EndDate = EnEnd.Value
            RPT.RPActivity = True
            If b = True Then
                RPT.GetReport.Document.Print(True, True)
            Else
                FO = New FmReport
                FO.RptSettings = RPT
                FO.ShowDialog(Me)
            End If
        End If
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        AppHelp(Me, "AuditLog.htm", "B")
    End Sub
End Class
