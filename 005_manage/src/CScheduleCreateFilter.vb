' Customizes Infragistics schedule controls as their UI elements are built. The day view heading
' gets ">>" and "<<" buttons that move the selected and active day forward or back by one.
' Appointment text in the single month view gets the owner's name appended. Creation is never
' suppressed, so each change is applied after the default child elements exist.
Imports Infragistics.Win

Public Class CScheduleCreateFilter

    Implements IUIElementCreationFilter

    Public Sub AfterCreateChildElements(ByVal parent As Infragistics.Win.UIElement) Implements Infragistics.Win.IUIElementCreationFilter.AfterCreateChildElements
        If TypeOf parent Is UltraWinSchedule.DayView.HeadingAreaUIElement Then
            Dim du As Infragistics.Win.UltraWinSchedule.UltraDayView = parent.Control
            Dim PB As ButtonUIElement
            Dim PB2 As ButtonUIElement
            Try
                PB = New ButtonUIElement(parent)
                PB.Text = ">>"
                ' The forward button sits 42 pixels in from the control's right edge and follows
                ' its width, while the back button stays at x 59; any exception while adding them
                ' is swallowed, leaving the heading without some or all buttons.
                PB.Rect = New Rectangle(du.Width - 42, 1, 25, 20)
                AddHandler PB.ElementClick, AddressOf PB_Click
                parent.ChildElements.Add(PB)

                PB2 = New ButtonUIElement(parent)
                PB2.Text = "<<"
                PB2.Rect = New Rectangle(59, 1, 25, 20)
                AddHandler PB2.ElementClick, AddressOf PB2_Click
                parent.ChildElements.Add(PB2)
            Catch ex As Exception
            End Try


        ElseIf TypeOf parent Is TextUIElement Then
            Dim CA As UltraWinSchedule.Appointment = Nothing
            Dim TUI As TextUIElement = Nothing
            Try
                TUI = CType(parent, TextUIElement)
            Catch
            End Try
            If Not TUI Is Nothing Then
                ' Only text inside a month-view appointment element is changed, and the
                ' appointment comes from that element's context; for example, "Yoga" owned by
                ' "Room A" becomes "Yoga (Room A)".
                If Not parent.GetAncestor(GetType(UltraWinSchedule.MonthViewSingle.AppointmentUIElement)) Is Nothing Then
                    Dim AUIE As UltraWinSchedule.MonthViewSingle.AppointmentUIElement = CType(parent.GetAncestor(GetType(UltraWinSchedule.MonthViewSingle.AppointmentUIElement)), UltraWinSchedule.MonthViewSingle.AppointmentUIElement)
                    If Not AUIE Is Nothing Then
                        CA = CType(AUIE.GetContext(GetType(UltraWinSchedule.Appointment)), UltraWinSchedule.Appointment)
                    End If
                End If
            End If

            If Not CA Is Nothing Then
                TUI.Text = TUI.Text + " (" + CA.Owner.Name + ")"
            End If


        End If

    End Sub
    Private Sub PB_Click(ByVal eventSender As System.Object, ByVal e As Infragistics.Win.UIElementEventArgs)
        Dim CA As UltraWinSchedule.UltraCalendarInfo = eventSender.calendarinfo
        CA.ActiveDay.Selected = False
        ' The current day is deselected first; the following day is then looked up from ActiveDay
        ' and both selected and activated.
        CA.GetDay(CA.ActiveDay.Date.AddDays(1), True).Selected = True
        CA.GetDay(CA.ActiveDay.Date.AddDays(1), True).Activated = True
    End Sub
    Private Sub PB2_Click(ByVal eventSender As System.Object, ByVal e As Infragistics.Win.UIElementEventArgs)
        Dim CA As UltraWinSchedule.UltraCalendarInfo = eventSender.calendarinfo
        CA.ActiveDay.Selected = False
        CA.GetDay(CA.ActiveDay.Date.AddDays(-1), True).Selected = True
        CA.GetDay(CA.ActiveDay.Date.AddDays(-1), True).Activated = True
    End Sub
    Public Function BeforeCreateChildElements(ByVal parent As UIElement) As Boolean Implements IUIElementCreationFilter.BeforeCreateChildElements

        ' We don't want to stop child element creation in any of the controls
        '
        Return False
    End Function
End Class
