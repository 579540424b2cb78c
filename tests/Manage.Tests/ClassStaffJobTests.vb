Imports Infragistics.Win.UltraWinEditors
Imports Xunit

' The date and time editors of Add/Edit Appointment and Class Schedule as a user works them; a
' staff member added on Admin › Staff.
Public Class ClassStaffJobTests

    <Fact>
    Public Sub TheDateEditorsDropDownCalendarShowsItsDays()
        Using E As New UltraDateTimeEditor With {.MaskInput = "{date}"}
            Dim P = E.Controls.OfType(Of DateTimePicker)().First()
            Dim Hidden = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
            Dim Cal = CType(GetType(DateTimePicker).GetField("month_calendar", Hidden).GetValue(P), MonthCalendar)
            Using B As New Bitmap(Cal.Width, Cal.Height), G = Graphics.FromImage(B)
                G.Clear(Color.White)
                ' Mono's own drawing of the drop-down (what its Paint handler calls).
                GetType(MonthCalendar).GetMethod("Draw", Hidden).Invoke(Cal, {New Rectangle(Point.Empty, Cal.Size), G})
                ' Below the title bar: day names and numbers in dark text.
                Dim Dark = 0
                For Y = 40 To Cal.Height - 25
                    For X = 0 To Cal.Width - 1
                        If B.GetPixel(X, Y).GetBrightness() < 0.3 Then Dark += 1
                    Next
                Next
                Assert.True(Dark > 400, Dark & " dark pixels")
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AnAfternoonTimeTypedInTheEmptyTimeEditorIsTakenInWholeMinutes()
        Using F As New Form, E As New UltraDateTimeEditor With {.MaskInput = "{time}"}
            F.Controls.Add(E)
            F.Show()
            Application.DoEvents()
            ' As Add schedule has it: the designer's time (with seconds), then no time.
            E.Value = #10:00:45 AM#
            E.Value = Nothing
            Dim P = E.Controls.OfType(Of DateTimePicker)().First()
            Assert.Equal("", P.Text.Trim())
            For Each C In "6:30 PM"
                Dialogs.Raise(P, "OnKeyPress", New KeyPressEventArgs(C))
            Next
            Assert.Equal("6:30 PM", P.Text)
            Assert.Equal(Date.Today.Add(New TimeSpan(18, 30, 0)), CDate(E.Value))
        End Using
    End Sub

    <Fact>
    Public Sub AFrontOfficeMemberStartingNextWeekIsAddedWithoutACalendar()
        Using M As New ManageEnv, D As New Dialogs
            M.LoggedIn().OpenMain()
            FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(6)
            FMain.TBAdmin.SelectedTab = FMain.TBAdmin.Tabs(0)
            D.On(Of FmAddStaff)(Sub(F)
                                    F.EnName.Text = "Fran Desk" : F.EnUserId.Text = "fran" : F.EnPassword.Text = "pw" : F.EnPassword2.Text = "pw" : F.EnReminder.Text = "pet"
                                    F.CBFrontOffice.Checked = True
                                    F.EnStart.Value = Date.Today.AddDays(7)
                                    F.PBOk.PerformClick()
                                End Sub)
            Try
                FMain.PBAddStaff.PerformClick()
                Assert.Equal("Fran Desk", FMain.CmStaff.SelectedItem.Name)
                Assert.DoesNotContain("Fran Desk", FMain.DInfo.Owners.Cast(Of Infragistics.Win.UltraWinSchedule.Owner).Select(Function(O) O.Name))
                Assert.Empty(M.Messages)
            Finally
                ' <None> before closing: saving her on close would meet this database's staff
                ' licence count (none bought) in a message box.
                FMain.CmStaff.SelectedIndex = 0
            End Try
        End Using
    End Sub

End Class
