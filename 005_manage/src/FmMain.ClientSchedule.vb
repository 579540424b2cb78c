' Fills the client schedule tab for the current Client and runs its buttons.
' PopulateClientSchedule reads the client's appointment records from the database and matches each
' one to an appointment in DInfo. It then walks that appointment's occurrences up to the end date,
' adding one detail row per occurrence to GRClientScheduleGridData and a per-session tally to
' GRClientScheduleSummaryGridData. The add, class, edit and delete handlers each open a dialog or
' change appointments, then call PopulateClientSchedule again so both tables are rebuilt. A
' separate handler draws the title, page number, date and a scaled logo on each INDoc page header.
Option Strict Off
Option Explicit On

Imports C1.Win.C1TrueDBGrid
Imports vb = Microsoft.VisualBasic
Imports Infragistics.UltraChart
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Core
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.SharedSettings
Imports System

Partial Public Class FmMain
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Rebuilds both schedule tables from scratch. It first calls PopulateClientScheduleColumns and
	''' AddUnscheduledRows, then adds rows only for occurrences between CmClientStart and
	''' CmClientEnd inclusive.
	''' </summary>
	Private Sub PopulateClientSchedule()
		Dim RS1, RS2 As New CADORecordset
		Dim App1 As CAppointment
		Dim Appoint As Appointment = Nothing
		Dim Appoints As AppointmentsSubsetCollection
		Dim DR, DR1 As DataRow
		Dim Sts As CStatus
		Dim I, Index As Integer
		Dim SQL As String
		Dim Var As Boolean
		Dim StartDate As Date
		
		Index = 0
		Var = False
        
		If OnStart Then Return
        
		Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
		
		If Client Is Nothing Then Return
        
		Call PopulateClientScheduleColumns()
		Call AddUnscheduledRows()
		
		' Picks every appointment linked to the client through AppointmentClients, leaving out
		' DataKey '-1' and, outside demo mode, owner '1'.
		SQL = "Select [Key], StartDateTime, EndDateTime, OwnerKey, DataKey, Subject, "
		SQL = SQL & "RecurrenceId, Recurrence, OriginalStartDateTime, AllProperties "
		SQL = SQL & " from Appointments where DataKey in "
		SQL = SQL & "(Select DataKey from "
		SQL = SQL & "AppointmentClients where ClientId = " & Client.ClientId & ") "
		SQL = SQL & "and DataKey <> '-1' "
		If Not Security.Demo Then SQL = SQL & " and OwnerKey <> '1' "

		RS1.Open(SQL, DB)
        
		Do While Not RS1.EOF
			Index = 0
			' The range end is the day after CmClientEnd, so occurrences on the last selected day
			' are still returned.
			StartDate = CmClientEnd.Value
			StartDate = StartDate.AddDays(1)

			Try
                Appoints = DInfo.GetAppointmentsInRange(RS1.Fields("StartDateTime").value, StartDate, DInfo.Owners.Item(RS1.Fields("OwnerKey").value))
			Catch ex As Exception
				WriteEvent("Error getting appointments in PopulateClientSchedule. Error: " & ex.Message)
                Appoints = Nothing
			End Try
			
			If Not Appoints Is Nothing AndAlso Appoints.Count > 0 Then
				' A variance can carry a different DataKey in memory than in the database. The
				' stored DataKey is looked up by RecurrenceId and start time and copied over, so
				' the DataKey comparison below can match it.
				If Appoints(0).IsVariance Then
					SQL = "Select DataKey from Appointments where RecurrenceId = '" & Appoints(0).RecurrenceId.ToString & "' "
					SQL = SQL & "and StartDateTime = #" & Format(Appoints(0).StartDateTime, "MM\/dd\/yyyy HH\:mm\:ss") & "# "
					RS2.Open(SQL, DB)
                    
					If Not RS2.EOF Then
						If RS2.Fields("DataKey").Value <> Appoints(0).DataKey Then
							Appoints(0).DataKey = RS2.Fields("DataKey").Value
						End If
					End If
					
					RS2.Close()
				End If
                        
				' The labels form a linear search. Index 0 is tested first; each miss jumps to
				' ERROUT, which moves to the next entry, repairs it if it is a variance, and tests
				' again. Running past the last entry leaves Index at -1.
				GoTo FINDAPPOINTMENT
ERROUT:
				Index = Index + 1
				If Index = Appoints.Count Then
					Index = -1
					GoTo FOUNDAPPOINTMENT
				End If
                
				If Appoints(Index).IsVariance Then
					SQL = "Select DataKey from Appointments where RecurrenceId = '" & Appoints(Index).RecurrenceId.ToString & "' "
					SQL = SQL & "and StartDateTime = #" & Format(Appoints(Index).StartDateTime, "MM\/dd\/yyyy HH\:mm\:ss") & "# "
                    
					RS2.Open(SQL, DB)
                    
					If Not RS2.EOF Then
						If RS2.Fields("DataKey").Value <> Appoints(Index).DataKey Then
							Appoints(Index).DataKey = RS2.Fields("DataKey").Value
						End If
					End If
					RS2.Close()
				End If
FINDAPPOINTMENT:
				If Appoints(Index).DataKey <> RS1.Fields("DataKey").value Then GoTo ERROUT
                
FOUNDAPPOINTMENT:
				If Index > -1 Then Appoint = Appoints(Index)
			Else
				Index = -1
			End If
			
			' If the range lookup found nothing, DInfo.Appointments is searched directly for the
			' same DataKey and OwnerKey.
			If Index = -1 And DInfo.Appointments.Count > 0 Then
				Index = 0
				Do While Not (DInfo.Appointments(Index).DataKey = RS1.Fields("DataKey").value And DInfo.Appointments(Index).OwnerKey = RS1.Fields("OwnerKey").value)
					Index = Index + 1
					If Index = DInfo.Appointments.Count Then
						Index = -1
						GoTo DONE
					End If
				Loop
				
				If Index > -1 AndAlso Not DInfo.Appointments(Index).Recurrence Is Nothing AndAlso DInfo.Appointments(Index).Recurrence.Variances.Count > 0 Then
					Var = False
					' When a variance starts at the same time and has the same owner as the
					' series, the loop exits with Appoint still holding that variance, so the
					' variance is used instead of the series.
					For Each Appoint In DInfo.Appointments(Index).Recurrence.Variances
						If Appoint.StartDateTime = DInfo.Appointments(Index).StartDateTime And Appoint.OwnerKey = DInfo.Appointments(Index).OwnerKey Then
							Var = True
							Exit For
						End If
					Next Appoint
					If Not Var Then Appoint = DInfo.Appointments(Index)
				ElseIf Index > -1 Then
					Appoint = DInfo.Appointments(Index)
				End If
			End If
DONE:

			If Index > -1 Then
				App1 = New CAppointment(Appoint, DialogStatus.UNKNOWN)
				' Var is True only on the first pass of this loop. It lets a removed first
				' occurrence end the walk at once.
				Var = True
				Do While Not App1 Is Nothing
					' Only the first staff copy of an occurrence is counted, so the client gets
					' one row even when several staff share it.
					If App1.IsFirstStaff And Not App1.IsRemoved And App1.ClientIsInAppointment(Client.ClientId) Then
						Try
							If App1.StartDateTime.Date >= CmClientStart.Value.date And App1.StartDateTime.Date <= CmClientEnd.Value.date Then
                                DR = GRClientScheduleGridData.NewRow
                                DR("DataKey") = App1.DataKey
                                DR("OwnerKey") = App1.OwnerKey
                                DR("StartDate") = App1.StartDateTime
                                DR("EndDate") = App1.EndDateTime
                                DR("Date") = Format(App1.StartDateTime, "short date")
                                DR("Time") = Format(App1.StartDateTime, "hh:mm tt")
                                DR("Session Name") = App1.SessionName
                                DR("Status") = App1.AppointmentStatusText(Client.ClientId)
                                DR("DateSort") = Format(App1.StartDateTime, "yyyyMMddHHmm")
                                GRClientScheduleGridData.Rows.Add(DR)
                                ' Rows.Find looks up the summary row by session name, so each
                                ' session gets exactly one summary row.
                                DR1 = GRClientScheduleSummaryGridData.Rows.Find(App1.SessionName)
                                If DR1 Is Nothing Then
                                    DR1 = GRClientScheduleSummaryGridData.NewRow
                                    DR1("Session Name") = App1.SessionName
                                    ' Column 1 counts occurrences with status 0, 1 or 3. Columns
                                    ' from 4 onward hold one count per entry of StatusList, in
                                    ' list order.
                                    DR1.Item(1) = "0"
                                    DR1.Item(2) = "0"
                                    DR1.Item(3) = "0"
                                    I = 4
                                    For Each Sts In StatusList
                                        If App1.AppointmentStatus(Client.ClientId) = Sts.Value Then
                                            DR1.Item(I) = "1"
                                            If Sts.Value = 1 And CInt(DR1.Item(2)) = 0 Then
                                                DR1.Item(3) = CStr(CInt(DR1.Item(3)) + 1)
                                            End If
                                            If Sts.Value = 0 Or Sts.Value = 1 Or Sts.Value = 3 Then
                                                ' Column 2 starts at "0" on a new row, so this
                                                ' branch always takes the Else path and column 1
                                                ' becomes 1.
                                                If CInt(DR1.Item(2)) > 0 Then
                                                    DR1.Item(2) = CInt(DR1.Item(2)) - 1
                                                Else
                                                    DR1.Item(1) = CStr(CInt(DR1.Item(1)) + 1)
                                                End If
                                            End If
                                        Else
                                            DR1.Item(I) = "0"
                                        End If
                                        I = I + 1
                                    Next Sts
                                    GRClientScheduleSummaryGridData.Rows.Add(DR1)
                                Else
                                    ' The status column is found as status value plus 4. It lines
                                    ' up with the new-row layout only when StatusList holds values
                                    ' 0, 1, 2 and so on in that order. For example, session rows
                                    ' with statuses 1, 0 and 2 leave column 1 at 2, column 4 at 1,
                                    ' column 5 at 1 and column 6 at 1.
                                    DR1.Item(App1.AppointmentStatus(Client.ClientId) + 4) = CInt(DR1.Item(App1.AppointmentStatus(Client.ClientId) + 4)) + 1
                                    If App1.AppointmentStatus(Client.ClientId) = 0 Or App1.AppointmentStatus(Client.ClientId) = 1 Or App1.AppointmentStatus(Client.ClientId) = 3 Then
                                        DR1.Item(1) = CStr(CInt(DR1.Item(1)) + 1)
                                    End If
                                End If
                            End If
                            
						Catch ex As Exception
							' An error while adding a row shows a message, and the walk goes on
							' with the next occurrence.
							MsgBox("Err in DataSourceChanged - " & ex.Message, MsgBoxStyle.OkOnly, Security.Title)
						End Try
					End If
					' The walk stops after single appointments and variances, since they have no
					' further occurrences. It also stops when the first occurrence is removed.
					If App1.IsSingleAppointment Or App1.IsVariance Or (Var And App1.IsRemoved) Then
						App1 = Nothing
					Else
                        Appoint = App1.GetNextAppointment(CmClientEnd.Value.adddays(1), True)
                        ' A next occurrence with the same start and end as the current one means
                        ' no progress was made, so the walk stops instead of looping forever.
                        If Appoint Is Nothing OrElse (Appoint.EndDateTime = App1.EndDateTime And Appoint.StartDateTime = App1.StartDateTime) Then
                            App1 = Nothing
                        Else
                            App1 = New CAppointment(Appoint, DialogStatus.UNKNOWN)
                        End If
					End If
					Var = False
				Loop
			End If
			RS1.MoveNext()
		Loop
		For Each DR1 In GRClientScheduleSummaryGridData.Rows
			' Column 3 is replaced by GetAttendedbutUnpurchased, using column 5, the tally for
			' status value 1.
			If CInt(DR1.Item(1)) < 0 Then DR1.Item(1) = "0"
			DR1.Item(3) = GetAttendedbutUnpurchased(DR1.Item(5), DR1.Item("Session Name"))
		Next DR1
		Call FormatClientScheduleLists()
		Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		
	End Sub

    Private Sub PBClientSchAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientSchAdd.Click
        Dim SDate As Date
        SDate = Date.Now.Date
        ' The new appointment defaults to one hour starting at midnight today, owned by the
        ' client's trainer.
        DInfo.DisplayAppointmentDialog(SDate, SDate.AddHours(1), False, DInfo.Owners(CStr(Client.TrainerId)))
        Call PopulateClientSchedule()
    End Sub

    Private Sub PBClientAddClass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientAddClass.Click
        Dim Train As New FmClasses
        Train.Client = Client
        Train.FMain = Me
        Train.ShowDialog(Me)
        Call PopulateClientSchedule()
    End Sub

    Private Sub PBClientSchEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientSchEdit.Click
        Dim Appoints As AppointmentsSubsetCollection
        Dim I As Integer = 0

        ' Columns 0 to 3 of the grid row are read as DataKey, OwnerKey, start and end, in that
        ' order.
        If GRClientSchedule.Row = -1 Or GRClientSchedule.Splits.Item(0).Rows.Count = 0 Then
            MsgBox("A valid row must be selected to edit.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        Appoints = DInfo.GetAppointmentsInRange(GRClientSchedule.Columns(2).Value, GRClientSchedule.Columns(3).Value, DInfo.Owners(GRClientSchedule.Columns(1).Value))

        Do Until I = Appoints.Count OrElse Appoints.Item(I).DataKey = GRClientSchedule.Columns(0).Value
            I = I + 1
        Loop
        ' The row's appointment is no longer on the schedule: there is nothing to open.
        If I = Appoints.Count Then Exit Sub

        DInfo.DisplayAppointmentDialog(Appoints(I))

        Call PopulateClientSchedule()
    End Sub

    Private Sub GRClientSchedule_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GRClientSchedule.DoubleClick
        Call PBClientSchEdit_Click(Me, Nothing)
    End Sub

    Private Sub PBClientSchDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientSchDelete.Click
        Dim Appoints As AppointmentsSubsetCollection
        Dim I As Integer = 0
        Dim J As Integer = 0
        Dim App As CAppointment
        Dim MSG As FmMsgBox
        
        If GRClientSchedule.Row = -1 Or GRClientSchedule.Splits.Item(0).Rows.Count = 0 Then
            MsgBox("A valid row must be selected to edit.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        ' Runs once for each selected row, moving the current row to it first. With no selection,
        ' the current row is handled once, because the loop condition J >= 0 ends it after the
        ' first pass.
        Do
            If GRClientSchedule.SelectedRows.Count > 0 Then GRClientSchedule.Row = GRClientSchedule.SelectedRows.Item(J)

            ' No owner is given, so every owner's occurrence in the range with this DataKey is
            ' handled, and each one asks its own question.
            Appoints = DInfo.GetAppointmentsInRange(GRClientSchedule.Columns(2).Value, GRClientSchedule.Columns(3).Value)

            I = 0
            Do While I < Appoints.Count
                If Appoints.Item(I).DataKey = GRClientSchedule.Columns(0).Value Then
                    App = New CAppointment(Appoints(I), DialogStatus.EDIT_SINGLE_DLG)
                    Call App.SetEditStatus()
                    If App.IsClass Then
                        MSG = New FmMsgBox
                        MSG.Button1 = "Single Occurance"
                        MSG.Button2 = "All Occurances"
                        MSG.Button3 = "Cancel"
                        MSG.Title = "Delete Occurances"
                        MSG.Question = "Delete just this occurance or the current and future occurances of this event?"
                        MSG.ShowDialog()
                        ' For a class, only the client is removed, either from this occurrence or
                        ' from this and later ones. Choosing Cancel leaves the whole handler; rows
                        ' already handled stay saved and the grid is not rebuilt.
                        If MSG.Result = MSG.Button1 Then
                            App.RemoveClient(App.GetClient(Client.ClientId))
                        ElseIf MSG.Result = MSG.Button2 Then
                            App.RemoveClientFuture(Client.ClientId)
                        Else
                        Exit Sub
                        End If
                    Else
                        If MsgBox("Are you sure you want to remove this scheduled event?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then Exit Sub

                        App.DeleteAppointment(False)
                    End If
                    ' Saving happens per occurrence, so a later cancel or No does not undo earlier
                    ' deletions.
                    Call App.SaveAppointment()
                    Call SaveAppointments()
                End If
                I = I + 1
            Loop
            J = J + 1
        Loop Until J >= GRClientSchedule.SelectedRows.Count
        GRClientSchedule.SelectedRows.Clear()
        Call PopulateClientSchedule()
	End Sub

    ''' <summary>
    ''' Draws the header directly. The section's centre text is drawn large, then cleared so that
    ''' only this drawing of it remains.
    ''' </summary>
    Private Sub Indoc_PageHeaderPrinting(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.HeaderFooterPrintingEventArgs) Handles INDoc.PageHeaderPrinting
		Dim RPT As New CReport
		Dim PText, DText As String
		Dim PrintFont As Drawing.Font
		Dim PicWidth As Integer
		Dim PicHeight As Integer
		Dim PrintPic As Image
		Dim stringFormat As New StringFormat
		Dim sz As SizeF
		
		PText = "Page: " & e.Document.PageNumber
		DText = "Date: " & Format(Date.Now, "short date")
		
		PrintFont = New Drawing.Font("Arial", 20, FontStyle.Bold)
		
		stringFormat.Alignment = StringAlignment.Center
		stringFormat.LineAlignment = StringAlignment.Center
		stringFormat.FormatFlags = StringFormatFlags.NoClip
		' Adding two separate flag values has the same effect as combining them with Or, so both
		' NoClip and NoWrap apply.
		stringFormat.FormatFlags += StringFormatFlags.NoWrap
		stringFormat.Trimming = StringTrimming.None
		
		e.Graphics.DrawString(e.Section.TextCenter, PrintFont, Brushes.Black, e.RectInsidePadding, stringFormat)
		
		e.Section.TextCenter = ""
		
		PrintFont = New Drawing.Font("Arial", 10, FontStyle.Bold)
		
		' Both the page and date lines start at the date text's width in from the right margin, so
		' they line up. The date line sits one unit below the page line.
		sz = e.Graphics.MeasureString(DText, PrintFont, e.RectInsidePadding.Width)
		
		e.Graphics.DrawString(PText, PrintFont, System.Drawing.Brushes.Black, e.PageSettings.Bounds.Width - e.PageSettings.Margins.Right - sz.Width, e.RectInsidePadding.Y)
		
		e.Graphics.DrawString(DText, PrintFont, System.Drawing.Brushes.Black, e.PageSettings.Bounds.Width - e.PageSettings.Margins.Right - sz.Width, e.RectInsidePadding.Y + sz.Height + 1)
		
		Try
			PrintPic = Image.FromFile(PicPath & RPT.Logo)
			
			' The logo is scaled to fit within 30% of the header width and its full height,
			' keeping its shape. In a 1000 by 100 area, an 800 by 100 image becomes 300 by 37, and
			' a 100 by 200 image becomes 50 by 100.
			If PrintPic.Width > PrintPic.Height Then
				PicWidth = e.RectInsidePadding.Width * 0.3
				PicHeight = (PrintPic.Height / PrintPic.Width) * e.RectInsidePadding.Width * 0.3
				If PicHeight > e.RectInsidePadding.Height Then
					PicHeight = e.RectInsidePadding.Height
					PicWidth = PrintPic.Width / PrintPic.Height * e.RectInsidePadding.Height
				End If
			Else
				PicWidth = PrintPic.Width / PrintPic.Height * e.RectInsidePadding.Height
				PicHeight = e.RectInsidePadding.Height
				If PicWidth > e.RectInsidePadding.Width * 0.3 Then
					PicHeight = (PrintPic.Height / PrintPic.Width) * e.RectInsidePadding.Width * 0.3
					PicWidth = e.RectInsidePadding.Width * 0.3
				End If
			End If
			
			' Any failure, such as a missing logo file, is ignored, and the header prints without
			' a logo.
			e.Graphics.DrawImage(PrintPic, e.RectInsidePadding.X, e.RectInsidePadding.Y, PicWidth, PicHeight)
		Catch ex As Exception
		End Try

	End Sub


End Class
