Imports Xunit

' The schedule: a session booked through the appointment dialog (FmSchedule) is saved with its
' item, staff and client, and counted by status.
Public Class ScheduleTests

    <Fact>
    Public Sub ASessionBookedForAClientIsSavedAndCountedAsNotMarked()
        Using M As New ManageEnv
            M.AddClient(2, "Carl Client")
            M.Exec("Insert into Items (ItemId, Name, ItemCode, AttendanceCode, SalesTaxType, Duration, MinSize, MaxSize, CancelFee, CalendarColor, VisibleFlag) " &
                   "Values (1, 'Personal Training', 'S', 'Y', 'N', 60, 1, 1, 10, -16711936, -1)")
            M.Exec("Insert into ItemPrices (ItemId, PriceId, Quantity, Price) Values (1, 1, 10, 450)")
            M.Exec("Insert into Purchases (ClientId, PurchaseId, ItemId, PriceId, [DateTime], Description, Price, Quantity, Tax) " &
                   "Values (2, 1, 1, 1, #" & Date.Today.ToString("MM\/dd\/yyyy") & "#, 'Personal Training x10', 450, 1, 0)")
            SetReg("SchedulePrompt", "False")
            M.LoggedIn().OpenMain()
            Dim Start = Date.Today.AddDays(1).AddHours(10)
            M.OnForm("FmSchedule") = Sub(F)
                                          Dim S = CType(F, FmSchedule)
                                          S.CmItems.SelectedIndex = 0
                                          S.CmClients.SelectedIndex = S.CmClients.FindStringExact("Carl Client")
                                          S.CmTime.Value = Start
                                          S.PBOk.PerformClick()
                                      End Sub
            FMain.DInfo.DisplayAppointmentDialog(Start, Start.AddHours(1), False, FMain.DInfo.Owners("2"))
            Application.DoEvents()

            Assert.Equal("2", M.Value("Select OwnerKey from Appointments"))
            Dim Key = CStr(M.Value("Select DataKey from Appointments"))
            Assert.Equal(1, CInt(M.Value("Select ItemId from AppointmentData where DataKey = '" & Key & "'")))
            Assert.Equal(2, CInt(M.Value("Select ClientId from AppointmentClients where DataKey = '" & Key & "'")))
            Assert.Equal(2, CInt(M.Value("Select Practitioner_Code from AppointmentStaff where DataKey = '" & Key & "'")))

            Dim R As New CReport With {.StartDate = Date.Today, .EndDate = Start, .rptSessionStatus = True}
            Dim Page = R.GetReport().Document.Pages(0)
            Dim Text = CStr(Page.GetType().GetMethod("Text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Page, Nothing))
            Assert.Contains("Carl Client" & vbLf & "1" & vbLf & "0", Text)
            Assert.Empty(M.Messages)
            Assert.Empty(M.Errors)
        End Using
    End Sub

End Class
