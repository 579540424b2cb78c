Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinSchedule.DayView

''' <summary>
''' Draw filter for the schedule controls. Just before certain elements are painted, it changes
''' their appearance data. Day-view time slots are shaded by practitioner working hours, month-view
''' appointments take their bar color, and day cells are tinted by month parity.
''' </summary>
Public Class CScheduleDrawFilter
    Implements IUIElementDrawFilter

    ''' <summary>
    ''' Only the seven element types listed here reach DrawElement, and only in the before-draw
    ''' phase. Every other element gets None and is painted by the control unchanged.
    ''' </summary>
    Public Function GetPhasesToFilter(ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Infragistics.Win.DrawPhase Implements Infragistics.Win.IUIElementDrawFilter.GetPhasesToFilter
        Try
            If TypeOf drawParams.Element Is MonthViewMulti.DayUIElement OrElse _
               TypeOf drawParams.Element Is MonthViewSingle.DayNumberUIElement OrElse _
               TypeOf drawParams.Element Is WeekView.DayNumberUIElement OrElse _
               TypeOf drawParams.Element Is MonthViewSingle.DayUIElement OrElse _
               TypeOf drawParams.Element Is WeekView.DayUIElement OrElse _
               TypeOf drawParams.Element Is MonthViewSingle.SingleDayAppointmentUIElement OrElse _
               TypeOf drawParams.Element Is Infragistics.Win.UltraWinSchedule.DayView.TimeSlotUIElement Then
                Return DrawPhase.BeforeDrawElement
            Else
                Return DrawPhase.None
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' The date is resolved first because InitAppearance needs it for the working-hour test and the
    ''' month tint. Returning False lets the control carry on with its own drawing, using the
    ''' appearance values changed here. Errors are swallowed, so an element that fails paints with
    ''' its defaults.
    ''' </summary>
    Public Function DrawElement(ByVal drawPhase As Infragistics.Win.DrawPhase, ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Boolean Implements Infragistics.Win.IUIElementDrawFilter.DrawElement
        Try
            Dim dt As Date = GetDate(drawParams.Element)
            ' Initialize other appearances
            InitAppearance(drawParams, dt)
            Return False
        Catch ex As Exception
        End Try
     End Function

    ' ------------------------------------------------------------------------
    Private Shared Sub InitAppearance(ByRef drawParams As UIElementDrawParams, ByVal dt As Date)
        ' Checks the element type and stops at the first rule that applies, so each element is
        ' styled by at most one branch. Any exception, including one rethrown by IsWorkingHour,
        ' ends here and leaves the control's own appearance in place.
        Try
            If TypeOf drawParams.Element Is Infragistics.Win.UltraWinSchedule.DayView.TimeSlotUIElement Then
                Dim slotElement As Infragistics.Win.UltraWinSchedule.DayView.TimeSlotUIElement = CType(drawParams.Element, Infragistics.Win.UltraWinSchedule.DayView.TimeSlotUIElement)
                Dim slot As Infragistics.Win.UltraWinSchedule.TimeSlot = CType(slotElement.GetContext(GetType(Infragistics.Win.UltraWinSchedule.TimeSlot), True), Infragistics.Win.UltraWinSchedule.TimeSlot)
                Dim calInfo As UltraCalendarInfo = slot.DayView.CalendarInfo
                Dim doDraw As Boolean = False
                Dim slotOwner As Infragistics.Win.UltraWinSchedule.Owner = CType(slotElement.GetContext(GetType(Infragistics.Win.UltraWinSchedule.Owner), True), Infragistics.Win.UltraWinSchedule.Owner)
                If doDraw Then
                    Exit Sub
                End If
                ' The owner key is used as the practitioner code for the hours lookup, so owners
                ' whose key is not numeric keep the default slot appearance.
                If Not IsNumber(slotOwner.Key) Then
                    Exit Sub
                End If
                ' Selected slots are left alone so the control's selection highlight stays
                ' visible.
                If Not slotElement.SelectableItem Is Nothing AndAlso slotElement.SelectableItem.IsSelected Then
                Else
                    ' Slots inside working hours take the owner's plain day color. Slots outside
                    ' them get a backward diagonal hatch between gray and the owner's non-working
                    ' color.
                    If IsWorkingHour(dt, calInfo, CInt(slotOwner.Key)) Then
                        drawParams.AppearanceData.BackColor = slotOwner.DayAppearance.BackColor
                    Else
                        drawParams.AppearanceData.BackColor = Color.Gray ' non-editable color
                        drawParams.AppearanceData.BackColor2 = slotOwner.NonWorkingHourTimeSlotAppearance.BackColor
                        drawParams.AppearanceData.BackHatchStyle = BackHatchStyle.BackwardDiagonal
                    End If
                End If
                Exit Sub
            End If

            If TypeOf drawParams.Element Is MonthViewSingle.SingleDayAppointmentUIElement Then
                Dim appointmentElement As MonthViewSingle.SingleDayAppointmentUIElement = CType(drawParams.Element, MonthViewSingle.SingleDayAppointmentUIElement)
                Dim dayAppointment As Appointment = appointmentElement.Appointment

                drawParams.AppearanceData.BackColor = dayAppointment.BarColor
                Exit Sub
            End If

            Dim element As UIElement = CType(drawParams.Element, UIElement)
            Dim bDayNumber As Boolean = TypeOf element Is MonthViewSingle.DayNumberUIElement OrElse TypeOf element Is WeekView.DayNumberUIElement
            ' True when the cell's month has different odd/even parity from today's month, so
            ' neighbouring months alternate. With today in March, April cells get BlanchedAlmond,
            ' while March and May cells get LightGoldenrodYellow.
            Dim bAlternate As Boolean = dt.Month Mod 2 <> DateTime.Today.Month Mod 2
            Dim selectableItem As Infragistics.Shared.ISelectableItem = drawParams.Element.SelectableItem
            If Not selectableItem Is Nothing AndAlso selectableItem.IsSelected Then
                ' Only selected day-number and multi-month day cells get the highlight, drawn at
                ' alpha 200. Selected week or month day bodies fall through to the normal tint.
                If bDayNumber OrElse TypeOf element Is MonthViewMulti.DayUIElement Then
                    drawParams.AppearanceData.ForeColor = SystemColors.HighlightText
                    drawParams.AppearanceData.BackColor = Color.FromArgb(200, SystemColors.Highlight)
                    Exit Sub
                End If
            End If
            drawParams.AppearanceData.ForeColor = Color.Black
            If bAlternate Then
                drawParams.AppearanceData.BackColor = Color.BlanchedAlmond
            Else
                drawParams.AppearanceData.BackColor = Color.LightGoldenrodYellow
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' PractitionerHours is loaded once into the shared DsHours recordset, ordered by practitioner
    ''' then weekday; later calls rewind it instead of querying again. The scan finds the
    ''' practitioner's first row, moves on to the first row with the slot's weekday, then tests each
    ''' following row that matches both keys, so one day can hold several intervals. Only time of
    ''' day counts, with the start inclusive and the end exclusive: for 09:00 to 12:00, a slot at
    ''' 11:30 is working and one at 12:00 is not.
    ''' </summary>
    Private Shared Function IsWorkingHour(ByVal dt As Date, ByVal calInfo As UltraCalendarInfo, ByVal PractitionerCode As Integer) As Boolean
        Try
            ' DaysOfWeek is indexed by the .NET day of week. Its DayOfTheWeek value, as an
            ' integer, is what the WorkDay column is compared against.
            Dim calendarDay As UltraWinSchedule.DayOfWeek = calInfo.DaysOfWeek(dt.DayOfWeek)
            Dim StartHour, EndHour As Date
            If DsHours Is Nothing Then
                DsHours = New CADORecordset
                Dim SQL As String = "Select PractitionerCode, WorkDay, StartHour, EndHour from PractitionerHours "
                SQL = SQL & "order by PractitionerCode, WorkDay"
                DsHours.Open(SQL, DB)
            Else
                DsHours.MoveFirst()
            End If
            While Not DsHours.EOF
                If DsHours.Fields("PractitionerCode").value = PractitionerCode Then Exit While
                DsHours.MoveNext()
            End While
            While Not DsHours.EOF
                If DsHours.Fields("WorkDay").value = CInt(calendarDay.DayOfTheWeek) Then Exit While
                DsHours.MoveNext()
            End While
            While Not DsHours.EOF AndAlso (DsHours.Fields("PractitionerCode").value = PractitionerCode AndAlso DsHours.Fields("WorkDay").value = CInt(calendarDay.DayOfTheWeek))
                StartHour = CDate(DsHours.Fields("StartHour").value)
                EndHour = CDate(DsHours.Fields("EndHour").value)
                If dt.TimeOfDay >= StartHour.TimeOfDay Then
                    If dt.TimeOfDay < EndHour.TimeOfDay Then
                        Return True
                    End If
                End If
                DsHours.MoveNext()
            End While
            ' No matching row, or no interval containing the time, counts as non-working.
            Return False
        Catch ex As Exception
            ' Rethrown so InitAppearance abandons styling for this slot.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Day-number elements carry no date of their own, so it is taken from the enclosing day
    ''' element. A time slot joins its parent element's date with the time of day of the slot's
    ''' start, so a slot starting at 14:30 yields that day at 14:30. Any other element gets
    ''' Date.MinValue.
    ''' </summary>
    Private Shared Function GetDate(ByVal element As UIElement) As Date
        Try
            If TypeOf element Is MonthViewMulti.DayUIElement Then
                Return CType(element, MonthViewMulti.DayUIElement).Date
            End If
            If TypeOf element Is MonthViewSingle.DayNumberUIElement Then
                Return CType(element.GetAncestor(GetType(MonthViewSingle.DayUIElement)), Infragistics.Win.UltraWinSchedule.MonthViewSingle.DayUIElement).Date
            End If
            If TypeOf element Is MonthViewSingle.DayUIElement Then
                Return CType(element, MonthViewSingle.DayUIElement).Date
            End If
            If TypeOf element Is WeekView.DayNumberUIElement Then
                Return CType(element.GetAncestor(GetType(WeekView.DayUIElement)), Infragistics.Win.UltraWinSchedule.WeekView.DayUIElement).Date
            End If
            If TypeOf element Is WeekView.DayUIElement Then
                Return CType(element, WeekView.DayUIElement).Date
            End If
            If TypeOf element Is DayView.TimeSlotUIElement Then
                Dim slotElement As Infragistics.Win.UltraWinSchedule.DayView.TimeSlotUIElement = CType(element, DayView.TimeSlotUIElement)
                Dim slot As Infragistics.Win.UltraWinSchedule.TimeSlot = CType(slotElement.GetContext(GetType(Infragistics.Win.UltraWinSchedule.TimeSlot), True), Infragistics.Win.UltraWinSchedule.TimeSlot)
                Dim dt As Date = CDate(slotElement.Parent.GetContext(GetType(Date), True))
                Dim dtsT As Date = slot.StartTime
                Return dt.Date.Add(dtsT.TimeOfDay)
            End If
            Return Date.MinValue
        Catch ex As Exception
        End Try
    End Function

End Class
