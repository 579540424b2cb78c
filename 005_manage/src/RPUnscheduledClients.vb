' Builds an ActiveReports report that shows, for each client and item, how many purchased units
' have not yet been used by appointments. FetchData runs one grouped query that totals purchased
' units per client and item, then moves through it one row at a time. For the current row,
' Detail1_Format finds the matching appointments in the scheduler data on FMain.DInfo and walks
' through each occurrence of recurring ones. It counts the occurrences that still use a unit and
' prints the purchased total minus that count. DsItems is the state they share: the first
' FetchData call opens it, and it must be on a valid row before Detail1_Format reads its fields.
Imports DataDynamics.ActiveReports.Document
Public Class RPUnscheduledClients
   ''' <summary>
   ''' Must be set before the report runs, because ReportStart calls GetMargins and reads Logo
   ''' through it.
   ''' </summary>
   Public rptSettings As CReport
   ''' <summary>
   ''' Holds the logo image loaded in ReportStart. Detail1_Format declares its own local I, which
   ''' hides this field there.
   ''' </summary>
   Private I As Image
   Private DsItems As CADORecordset
   Private Sub PageHeader1_Format( ByVal sender As Object,  ByVal e As System.EventArgs) Handles PageHeader1.Format
      LDate.Text = "Date: " & Format(Date.Now, "short date")      
      LPage.Text = "Page " & Me.PageNumber.ToString
   End Sub

   ''' <summary>
   ''' The first call opens the query, and each later call moves one row forward. Setting eArgs.EOF
   ''' tells ActiveReports whether another detail row exists, so an empty result produces no detail
   ''' rows.
   ''' </summary>
   Private Sub RPUnscheduledClients_FetchData( ByVal sender As Object,  ByVal eArgs As DataDynamics.ActiveReports.ActiveReport3.FetchEventArgs) Handles Me.FetchData
      If DsItems Is Nothing Then
         DsItems = new CADORecordset
         ' Q is the number of purchases times the units each price gives. For example, 2 purchases
         ' at a price worth 5 units give Q = 10.
         Dim selQABM as string = "Select Items.ItemId, Client.ClientId, Client.Name as CName, Items.Name as IName, Sum(Purchases.Quantity * ItemPrices.Quantity) as Q "
         selQABM &= "from Purchases, Items, Client, "
         selQABM &= "ItemPrices where Items.ItemId = Purchases.ItemId and Items.ItemId = "
         selQABM &= "ItemPrices.ItemId and ItemPrices.PriceId = Purchases.PriceId "
         selQABM &= "and Purchases.ClientId = Client.ClientId and Items.ItemCode <> 'I' "
         selQABM &= "and not Purchases.Description like 'Cancel Fee%' "
         ' Outside demo mode, the row with ClientId 1 is left out.
         If Not Security.Demo Then selQABM &= "and Client.ClientId > 1 "
         ' Grouping gives one detail row per client and item pair, sorted by client name and then
         ' by item name.
         selQABM &= "group by Items.ItemId, Client.ClientId, Client.Name, Items.Name order by Client.Name, Items.Name"
         DsItems.Open(selQABM, DB)
      Else
         DsItems.MoveNext
      End If
      If DsItems.EOF Then
         eArgs.EOF = True
      Else
         eArgs.EOF = False
      End If
   End Sub

   Private Sub RPClientList_ReportStart( ByVal sender As Object,  ByVal e As System.EventArgs) Handles Me.ReportStart
      rptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings, .25)
      Try         
         ' Any failure while loading the logo is swallowed, and the report prints without a logo.
         I = Image.FromFile(PicPath & rptSettings.Logo)
         Me.ImLogo.Image = I
      Catch ex As Exception
      End Try
   End Sub

   Private Sub PageFooter1_Format( ByVal sender As Object,  ByVal e As System.EventArgs) Handles PageFooter1.Format
      LFacility.Text = GetReg("FacilityInfo", "")
   End Sub

   Private Sub Detail1_Format( ByVal sender As Object,  ByVal e As System.EventArgs) Handles Detail1.Format
      Dim RCls as CADORecordset
      Dim FAppoint as CAppointment
      Dim TAppointment As Infragistics.Win.UltraWinSchedule.Appointment = Nothing
      Dim CurApp As Infragistics.Win.UltraWinSchedule.AppointmentsSubsetCollection
      Dim DSt As String
      Dim Index As Integer = 0, Found As Boolean = False
      Dim I As Short = 0
      EnName.Text = DsItems.Fields("CName").value
      EnItem.Text = DsItems.Fields("IName").value
      
      RCls = New CADORecordset
      DSt = "Select [Key], StartDateTime, EndDateTime, OwnerKey, DataKey, Subject, "
      DSt &= "RecurrenceId, Recurrence, OriginalStartDateTime, AllProperties "
      ' Only series or single appointments are selected (RecurrenceId is Null), and only those
      ' linked to both this row's client and this row's item.
      DSt &= " from Appointments where RecurrenceId is Null and DataKey in "
      DSt &= "(Select DataKey from "
      DSt &= "AppointmentClients where ClientId = " & DsItems.Fields("ClientId").value.ToString & ") "
      DSt &= "and DataKey in (Select DataKey from AppointmentData where ItemId = "
      DSt &= DsItems.Fields("ItemId").value.ToString & ") "
      RCls.Open(DSt, DB)
      While Not RCls.EOF
         Index = 0
         Try
            ' If the lookup throws, the error is logged and this appointment is skipped, so it
            ' adds nothing to the count.
            CurApp = FMain.DInfo.GetAppointmentsInRange(RCls.Fields("StartDateTime").value, RCls.Fields("EndDateTime").value, FMain.DInfo.Owners(RCls.Fields("OwnerKey").value))
         Catch ex As Exception
            WriteEvent("Unable to find appointments for report. Error: " & ex.Message)
            RCls.MoveNext()
            Continue While
         End Try
         If CurApp.Count > 0 Then
            ' This is a linear search by DataKey. If nothing matches, Index ends as -1.
            While CurApp(Index).DataKey <> RCls.Fields("DataKey").value
               Index += 1
               If Index = CurApp.Count Then
                  Index = -1
                  Exit While
               End If
            End While
            If Index > -1 Then
               TAppointment = CurApp(Index)
            End If
         Else
            Index = -1
         End If
         ' If the lookup by range did not find the appointment, the whole Appointments collection
         ' is searched by DataKey instead.
         If Index = -1 And FMain.DInfo.Appointments.Count > 0 Then
            ' Attempt to find by key
            Index = 0
            While FMain.DInfo.Appointments(Index).DataKey <> RCls.Fields("DataKey").value
               Index += 1
               If Index = FMain.DInfo.Appointments.Count Then
                  Index = -1
                  Exit While
               End If
            End While
            If Index > -1 Then
               ' For a recurring appointment with variances, a variance that starts at the same
               ' time as the series is used in place of the series.
               If (Not FMain.DInfo.Appointments(Index).Recurrence Is Nothing) AndAlso FMain.DInfo.Appointments(Index).Recurrence.Variances.Count > 0 Then
                  Found = False
                  Dim Enu As Infragistics.Win.UltraWinSchedule.VariancesEnumerator = FMain.DInfo.Appointments(Index).Recurrence.Variances.GetEnumerator()
                  While Enu.MoveNext()
                     TAppointment = Enu.Current
                     If TAppointment.StartDateTime = FMain.DInfo.Appointments(Index).StartDateTime Then
                        Found = True
                        Exit While
                     End If
                  End While
                  If Not Found Then
                     TAppointment = FMain.DInfo.Appointments(Index)
                  End If
               Else
                  TAppointment = FMain.DInfo.Appointments(Index)
               End If
            End If
         End If
         If Index > -1 Then
            FAppoint = new CAppointment(TAppointment, DialogStatus.UNKNOWN)
            ' Steps through the occurrences up to 12 months from now. An occurrence is counted
            ' only if it is for the first staff member, is not removed, and its status for this
            ' client is not canceled, no-show or unscheduled.
            While Not FAppoint Is Nothing
               Try
                  If FAppoint.IsFirstStaff And not FAppoint.IsRemoved _
                     And FAppoint.AppointmentStatus(CLng(DsItems.Fields("ClientId").value)) <> FAppointmentStatusEnum.CLIENTCANCELED _
                     And FAppoint.AppointmentStatus(CLng(DsItems.Fields("ClientId").value)) <> FAppointmentStatusEnum.NOSHOW _
                     And FAppoint.AppointmentStatus(CLng(DsItems.Fields("ClientId").value)) <> FAppointmentStatusEnum.UNSCHEDULED Then
                     I += 1
                  End If
                  If FAppoint.IsSingleAppointment Then
                     FAppoint = Nothing
                     Exit While
                  Else
                     TAppointment = FAppoint.GetNextAppointment(Date.Now.AddMonths(12), False)
                     ' The walk stops when there is no next occurrence, or when the next one has
                     ' the same start and end as the current one, so the loop cannot repeat itself
                     ' forever.
                     If TAppointment Is Nothing OrElse (TAppointment.StartDateTime = FAppoint.StartDateTime And TAppointment.EndDateTime = FAppoint.EndDateTime) Then
                        FAppoint = Nothing
                     Else
                        FAppoint = New CAppointment(TAppointment, DialogStatus.UNKNOWN)
                     End If
                  End If
               Catch ex As Exception
                  FAppoint = Nothing
               End Try   
            End While
         End If
         RCls.MoveNext()
      End While      
      ' Subtracts the counted occurrences from the purchased units. For example, Q = 10 with 7
      ' counted prints 3, and Q = 10 with 12 counted gives -2, which is printed as 0.
      I = CShort(DsItems.Fields("Q").value - I)
      If I < 0 Then I = 0
      EnQuantity.Text = I.ToString      
   End Sub
End Class
