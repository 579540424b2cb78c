' Edits an Infragistics AppointmentRecurrence through a modal form and hands the result back in
' the public Recurrence field. On load the combos are filled, the four frequency panels are
' stacked in one spot, and PopulateRecurrence copies any existing Recurrence into the controls.
' Changing the frequency option shows only that frequency's panel. OK runs ValidRecurrence and
' then GetRecurrence, which writes the controls back into Recurrence, creating one from StartDate
' and EndDate if none was given. The caller sets StartDate, EndDate, Recurrence and an Owner
' before showing the form, and reads Recurrence after an OK result.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinSchedule
Imports System.Globalization

''' <summary>
''' Recurrence is both input and output: Nothing on entry shows the default weekly layout, and
''' Nothing on exit means the user chose None.
''' </summary>
Public Class FmRecurrence
    ''' <summary>
    ''' GetRecurrence changes the properties of this object in place when it is not Nothing, and
    ''' replaces it only for None or when it started as Nothing.
    ''' </summary>
    Public Recurrence As AppointmentRecurrence = Nothing
    ''' <summary>
    ''' Seeds a new recurrence's range start and time of day, is shown in LStartDate, and starts the
    ''' temporary appointment in GetRecurrenceText.
    ''' </summary>
    Public StartDate As Date
    ''' <summary>
    ''' Only used with StartDate: EndDate minus StartDate gives the occurrence duration, and it ends
    ''' the temporary appointment in GetRecurrenceText.
    ''' </summary>
    Public EndDate As Date
    ''' <summary>
    ''' Fills the monthly and yearly combos with matching lists. Each item's data value is the
    ''' Infragistics enum member, so GetRecurrence can assign a combo's Value straight to the
    ''' recurrence and PopulateRecurrence can select an item by assigning the enum back. Items are
    ''' cleared first so a second call does not add duplicates.
    ''' </summary>
    Private Sub PopulateCombos()
        CMOccurrenceOfDayInMonthMonthly.Items.Clear()
        CMOccurrenceOfDayInMonthYearly.Items.Clear()
        CMOccurrenceOfDayInMonthMonthly.Items.Add(RecurrencePatternOccurrenceOfDayInMonth.First, "first")
        CMOccurrenceOfDayInMonthYearly.Items.Add(RecurrencePatternOccurrenceOfDayInMonth.First, "first")
        CMOccurrenceOfDayInMonthMonthly.Items.Add(RecurrencePatternOccurrenceOfDayInMonth.Second, "second")
        CMOccurrenceOfDayInMonthYearly.Items.Add(RecurrencePatternOccurrenceOfDayInMonth.Second, "second")
        CMOccurrenceOfDayInMonthMonthly.Items.Add(RecurrencePatternOccurrenceOfDayInMonth.Third, "third")
        CMOccurrenceOfDayInMonthYearly.Items.Add(RecurrencePatternOccurrenceOfDayInMonth.Third, "third")
        CMOccurrenceOfDayInMonthMonthly.Items.Add(RecurrencePatternOccurrenceOfDayInMonth.Fourth, "fourth")
        CMOccurrenceOfDayInMonthYearly.Items.Add(RecurrencePatternOccurrenceOfDayInMonth.Fourth, "fourth")
        CMOccurrenceOfDayInMonthMonthly.Items.Add(RecurrencePatternOccurrenceOfDayInMonth.Last, "last")
        CMOccurrenceOfDayInMonthYearly.Items.Add(RecurrencePatternOccurrenceOfDayInMonth.Last, "last")

        CMDayOfWeekMonthly.Items.Clear()
        CMDayOfWeekYearly.Items.Clear()
        ' The day sets AllDays, Weekdays and WeekendDays come before the single days, so "the last
        ' weekday" can be expressed as well as "the last Friday".
        CMDayOfWeekMonthly.Items.Add(RecurrencePatternDaysOfWeek.AllDays, "day")
        CMDayOfWeekYearly.Items.Add(RecurrencePatternDaysOfWeek.AllDays, "day")
        CMDayOfWeekMonthly.Items.Add(RecurrencePatternDaysOfWeek.Weekdays, "weekday")
        CMDayOfWeekYearly.Items.Add(RecurrencePatternDaysOfWeek.Weekdays, "weekday")
        CMDayOfWeekMonthly.Items.Add(RecurrencePatternDaysOfWeek.WeekendDays, "weekend day")
        CMDayOfWeekYearly.Items.Add(RecurrencePatternDaysOfWeek.WeekendDays, "weekend day")
        ' DaysOfWeek is indexed 0 to 6 here in the same Sunday-to-Saturday order as the enum
        ' members it is paired with.
        CMDayOfWeekMonthly.Items.Add(RecurrencePatternDaysOfWeek.Sunday, DaysOfWeek(0))
        CMDayOfWeekMonthly.Items.Add(RecurrencePatternDaysOfWeek.Monday, DaysOfWeek(1))
        CMDayOfWeekMonthly.Items.Add(RecurrencePatternDaysOfWeek.Tuesday, DaysOfWeek(2))
        CMDayOfWeekMonthly.Items.Add(RecurrencePatternDaysOfWeek.Wednesday, DaysOfWeek(3))
        CMDayOfWeekMonthly.Items.Add(RecurrencePatternDaysOfWeek.Thursday, DaysOfWeek(4))
        CMDayOfWeekMonthly.Items.Add(RecurrencePatternDaysOfWeek.Friday, DaysOfWeek(5))
        CMDayOfWeekMonthly.Items.Add(RecurrencePatternDaysOfWeek.Saturday, DaysOfWeek(6))
        CMDayOfWeekYearly.Items.Add(RecurrencePatternDaysOfWeek.Sunday, DaysOfWeek(0))
        CMDayOfWeekYearly.Items.Add(RecurrencePatternDaysOfWeek.Monday, DaysOfWeek(1))
        CMDayOfWeekYearly.Items.Add(RecurrencePatternDaysOfWeek.Tuesday, DaysOfWeek(2))
        CMDayOfWeekYearly.Items.Add(RecurrencePatternDaysOfWeek.Wednesday, DaysOfWeek(3))
        CMDayOfWeekYearly.Items.Add(RecurrencePatternDaysOfWeek.Thursday, DaysOfWeek(4))
        CMDayOfWeekYearly.Items.Add(RecurrencePatternDaysOfWeek.Friday, DaysOfWeek(5))
        CMDayOfWeekYearly.Items.Add(RecurrencePatternDaysOfWeek.Saturday, DaysOfWeek(6))

        CMMonthOfYearExplicitYearly.Items.Clear()
        CMMonthOfYearCalculatedYearly.Items.Clear()
        Dim Count As Integer
        ' Months are added with no data value, so a month is known only by its position:
        ' GetRecurrence stores SelectedIndex + 1 and PopulateRecurrence selects PatternMonthOfYear
        ' - 1. MonthsOfYear must therefore list months from month 1 onward.
        For Count = 0 To MonthsOfYear.GetLength(0) - 1 Step 1
            CMMonthOfYearExplicitYearly.Items.Add(MonthsOfYear(Count))
            CMMonthOfYearCalculatedYearly.Items.Add(MonthsOfYear(Count))
        Next
    End Sub
    ''' <summary>
    ''' Each Enter handler below checks the option button that owns the field being entered, so
    ''' typing into a field also selects its option. The index set must stay in step with the order
    ''' of options in each group.
    ''' </summary>
    Private Sub EnRangeMaxOccurrences_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnRangeMaxOccurrences.Enter
        GRangeLimit.CheckedIndex = 1
    End Sub
    Private Sub CmEndDateRange_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmEndDateRange.Enter
        GRangeLimit.CheckedIndex = 2
    End Sub
    ''' <summary>
    ''' Option 0 of the daily group is the one that reads the interval box.
    ''' </summary>
    Private Sub EnPatternIntervalDaily_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnPatternIntervalDaily.Enter
        GPatternDaysOfWeek_Daily.CheckedIndex = 0
    End Sub
    ''' <summary>
    ''' In the monthly group, option 0 uses the explicit day-of-month fields and option 1 uses the
    ''' calculated occurrence, weekday and interval fields.
    ''' </summary>
    Private Sub EnPatternDayOfMonthMonthly_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnPatternDayOfMonthMonthly.Enter
        GPatternType_Monthly.CheckedIndex = 0
    End Sub
    Private Sub EnPatternIntervalExplicitMonthly_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnPatternIntervalExplicitMonthly.Enter
        GPatternType_Monthly.CheckedIndex = 0
    End Sub
    Private Sub CMOccurrenceOfDayInMonthMonthly_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMOccurrenceOfDayInMonthMonthly.Enter
        GPatternType_Monthly.CheckedIndex = 1
    End Sub
    Private Sub CMDayOfWeekMonthly_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMDayOfWeekMonthly.Enter
        GPatternType_Monthly.CheckedIndex = 1
    End Sub
    Private Sub EnPatternIntervalCalculatedMonthly_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnPatternIntervalCalculatedMonthly.Enter
        GPatternType_Monthly.CheckedIndex = 1
    End Sub
    ''' <summary>
    ''' In the yearly group, option 0 uses the explicit month and day, and option 1 uses the
    ''' calculated occurrence, weekday and month.
    ''' </summary>
    Private Sub CMMonthOfYearExplicitYearly_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMMonthOfYearExplicitYearly.Enter
        GPatternType_Yearly.CheckedIndex = 0
    End Sub
    Private Sub EnPatternDayOfMonthYearly_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnPatternDayOfMonthYearly.Enter
        GPatternType_Yearly.CheckedIndex = 0
    End Sub
    Private Sub CMOccurrenceOfDayInMonthYearly_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMOccurrenceOfDayInMonthYearly.Enter
        GPatternType_Yearly.CheckedIndex = 1
    End Sub
    Private Sub CMDayOfWeekYearly_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMDayOfWeekYearly.Enter
        GPatternType_Yearly.CheckedIndex = 1
    End Sub
    Private Sub CMMonthOfYearCalculatedYearly_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMMonthOfYearCalculatedYearly.Enter
        GPatternType_Yearly.CheckedIndex = 1
    End Sub
    ''' <summary>
    ''' Form position comes from Me.Owner, so the form must be shown with an owner or Load throws
    ''' before any control is filled.
    ''' </summary>
    Private Sub FmRecurrence_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' set location
        Me.Top = Me.Owner.Top + 140
        Me.Left = Me.Owner.Left

        ' The end-date picker shows dates in the current culture's short date pattern.
        CmEndDateRange.Format = CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        ' Combos must be filled before PopulateRecurrence, which selects their items by enum
        ' value.
        PopulateCombos()
        ' All four panels share one position to the right of the separator, 15 pixels from the
        ' top; GPatternFrequency_ValueChanged keeps just one of them visible.
        pnlDaily.Left = lblSepDark.Left + fraRecurrencePattern.Left + 5
        pnlDaily.Top = 15
        pnlWeekly.Left = pnlDaily.Left
        pnlWeekly.Top = 15
        pnlMonthly.Left = pnlDaily.Left
        pnlMonthly.Top = 15
        pnlYearly.Left = pnlDaily.Left
        pnlYearly.Top = 15
        ' Default ToString, so the label shows both date and time in the current culture.
        LStartDate.Text = StartDate.ToString
        ' Runs last because it needs the combos and panels ready; setting GPatternFrequency.Value
        ' there raises ValueChanged, which reveals the right panel.
        PopulateRecurrence()
    End Sub
    ''' <summary>
    ''' Hides every panel and the range group, then shows the panel for the chosen frequency
    ''' together with the range group.
    ''' </summary>
    Private Sub GPatternFrequency_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GPatternFrequency.ValueChanged
        pnlDaily.Visible = False
        pnlWeekly.Visible = False
        pnlMonthly.Visible = False
        pnlYearly.Visible = False
        GRecurrenceRange.Visible = False
        If GPatternFrequency.Value = "Daily" Then
            pnlDaily.Visible = True
            GRecurrenceRange.Visible = True
        ElseIf GPatternFrequency.Value = "Weekly" Then
            pnlWeekly.Visible = True
            GRecurrenceRange.Visible = True
        ElseIf GPatternFrequency.Value = "Monthly" Then
            pnlMonthly.Visible = True
            GRecurrenceRange.Visible = True
        Else
            pnlYearly.Visible = True
            GRecurrenceRange.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Checks that each control the chosen pattern will read has a value. It stops at the first gap
    ''' with a message and returns False. The range option is checked first, then the pattern
    ''' fields. None needs nothing and is always valid.
    ''' </summary>
    Private Function ValidRecurrence() As Boolean
        If GPatternFrequency.Value = "None" Then
            ValidRecurrence = True
            Exit Function
        End If

        ' "End after" needs a count; "No End Date" and "End by" pass with the option alone.
        If GRangeLimit.Value = Nothing Then
            MsgBox("A valid Range Limit must be selected. To cancel the recurrence select None.", , Security.Title)
            Return False
        ElseIf GRangeLimit.Value = "End after" And Not IsNumber(EnRangeMaxOccurrences.Value) Then
            MsgBox("A Range Limit must be specified. To cancel the recurrence select None.", , Security.Title)
            Return False
        End If

        If GPatternFrequency.Value = "Daily" Then
            ' "Every" needs an interval; "Every weekday" needs none because GetRecurrence stores
            ' only the day set for it.
            If GPatternDaysOfWeek_Daily.Value = Nothing Then
                MsgBox("A Frequency must be selected. To cancel the recurrence select None.", , Security.Title)
                Return False
            ElseIf GPatternDaysOfWeek_Daily.Value = "Every" And Not IsNumber(EnPatternIntervalDaily.Value) Then
                MsgBox("An Interval must be selected. To cancel the recurrence select None.", , Security.Title)
                Return False
            End If
        ElseIf GPatternFrequency.Value = "Weekly" Then
            ' The interval is checked only after at least one day box is ticked, so an empty week
            ' gets the day message first.
            If CBSunday.Checked Or CBMonday.Checked Or CBTuesday.Checked Or CBWednesday.Checked Or CBThursday.Checked Or CBFriday.Checked Or CBSaturday.Checked Then
                If Not IsNumber(EnPatternIntervalWeekly.Value) Then
                    MsgBox("An interval must be selected. To cancel the recurrence select None.", , Security.Title)
                    Return False
                End If
            Else
                MsgBox("At least one day of the week must be selected. To cancel the recurrence select None.", , Security.Title)
                Return False
            End If
        ElseIf GPatternFrequency.Value = "Monthly" Then
            ' "Day" needs a day of month and an interval; the other option needs an occurrence, a
            ' day of week and an interval.
            If GPatternType_Monthly.Value = Nothing Then
                MsgBox("A Frequency must be selected. To cancel the recurrence select None.", , Security.Title)
                Return False
            ElseIf GPatternType_Monthly.Value = "Day" Then
                If Not IsNumber(EnPatternDayOfMonthMonthly.Value) Then
                    MsgBox("The day of month must be specified. To cancel the recurrence select None.", , Security.Title)
                    Return False
                ElseIf Not IsNumber(EnPatternIntervalExplicitMonthly.Value) Then
                    MsgBox("The frequency of month must be specified. To cancel the recurrence select None.", , Security.Title)
                    Return False
                End If
            Else
                If CMOccurrenceOfDayInMonthMonthly.Value Is Nothing Then
                    MsgBox("The day of month must be specified. To cancel the recurrence select None.", , Security.Title)
                    Return False
                ElseIf CMDayOfWeekMonthly.Value Is Nothing Then
                    MsgBox("The day of week must be specified. To cancel the recurrence select None.", , Security.Title)
                    Return False
                ElseIf Not IsNumber(EnPatternIntervalCalculatedMonthly.Value) Then
                    MsgBox("The frequency of month must be specified. To cancel the recurrence select None.", , Security.Title)
                    Return False
                End If
            End If
        Else
            ' Neither yearly option asks for an interval, matching GetRecurrence, which sets none
            ' for yearly patterns.
            If GPatternType_Yearly.Value = Nothing Then
                MsgBox("The day of year must be specified. To cancel the recurrence select None.", , Security.Title)
                Return False
            ElseIf GPatternType_Yearly.Value = "Every" Then
                If CMMonthOfYearExplicitYearly.Value Is Nothing Then
                    MsgBox("The frequency of month must be specified. To cancel the recurrence select None.", , Security.Title)
                    Return False
                ElseIf Not IsNumber(EnPatternDayOfMonthYearly.Value) Then
                    MsgBox("The day of month must be specified. To cancel the recurrence select None.", , Security.Title)
                    Return False
                End If
            Else
                If CMOccurrenceOfDayInMonthYearly.Value Is Nothing Then
                    MsgBox("The day of week must be specified. To cancel the recurrence select None.", , Security.Title)
                    Return False
                ElseIf CMDayOfWeekYearly.Value Is Nothing Then
                    MsgBox("The day of week must be specified. To cancel the recurrence select None.", , Security.Title)
                    Return False
                ElseIf CMMonthOfYearCalculatedYearly.Value Is Nothing Then
                    MsgBox("The month must be specified. To cancel the recurrence select None.", , Security.Title)
                    Return False
                End If
            End If
        End If

        ValidRecurrence = True

    End Function
    ''' <summary>
    ''' Returns False only when validation fails. Otherwise it writes every control that the chosen
    ''' options use into Recurrence and returns True, or sets Recurrence to Nothing for None.
    ''' </summary>
    Private Function GetRecurrence() As Boolean

        If ValidRecurrence() = False Then
            GetRecurrence = False
            Exit Function
        End If

        If GPatternFrequency.Value = "None" Then
            Recurrence = Nothing
            GetRecurrence = True
            Exit Function
        End If

        ' A new recurrence starts on StartDate at StartDate's time of day and lasts EndDate minus
        ' StartDate; for example 09:00 to 10:30 gives a 1 hour 30 minute occurrence. The range end
        ' defaults to one year after the start and stays there unless "End by" replaces it. An
        ' existing recurrence keeps its own dates and duration.
        If Recurrence Is Nothing Then
            Recurrence = New AppointmentRecurrence
            Recurrence.RangeStartDate = Me.StartDate
            Recurrence.OccurrenceStartTime = Me.StartDate
            Recurrence.OccurrenceDuration = New TimeSpan(Me.EndDate.Subtract(Me.StartDate).Ticks)
            Recurrence.RangeEndDate = Me.StartDate.AddYears(1)
            Recurrence.PatternDayOfMonth = 1
            Recurrence.PatternMonthOfYear = 1
        End If


        ' Options are matched by their text. If none matches, RangeLimit keeps its previous value.
        ' Control values are assigned through implicit conversion.
        If GRangeLimit.Value = "No End Date" Then
            Recurrence.RangeLimit = RecurrenceRangeLimit.NoEndDate
        ElseIf GRangeLimit.Value = "End after" Then
            Recurrence.RangeLimit = RecurrenceRangeLimit.MaxOccurrences
            ' For example, 10 here makes the series stop after ten occurrences.
            Recurrence.RangeMaxOccurrences = EnRangeMaxOccurrences.Value
        ElseIf GRangeLimit.Value = "End by" Then
            Recurrence.RangeLimit = RecurrenceRangeLimit.EndDate
            Recurrence.RangeEndDate = CmEndDateRange.Value
        End If

        If GPatternFrequency.Value = "Daily" Then
            Recurrence.PatternFrequency = RecurrencePatternFrequency.Daily
            ' "Every" stores the interval and the all-days set. "Every weekday" stores only the
            ' Weekdays day set, and PopulateRecurrence uses that day set to tell the two apart.
            If GPatternDaysOfWeek_Daily.Value = "Every" Then
                Recurrence.PatternInterval = EnPatternIntervalDaily.Value
                Recurrence.PatternDaysOfWeek = RecurrencePatternDaysOfWeek.AllDays
            Else
                Recurrence.PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Weekdays
            End If
            GetRecurrence = True
        ElseIf GPatternFrequency.Value = "Weekly" Then
            Recurrence.PatternFrequency = RecurrencePatternFrequency.Weekly
            Recurrence.PatternInterval = EnPatternIntervalWeekly.Value
            ' Builds the day mask one bit per box: Sunday 1, Monday 2, Tuesday 4, Wednesday 8,
            ' Thursday 16, Friday 32, Saturday 64. Monday, Wednesday and Friday give 2 + 8 + 32 =
            ' 42. The total is stored as the enum value, so these bits must match
            ' RecurrencePatternDaysOfWeek and the tests in PopulateRecurrence.
            Dim DaysOfWeekSelected As Long
            DaysOfWeekSelected = 0
            If CBSunday.Checked Then
                DaysOfWeekSelected = 1
            End If
            If CBMonday.Checked Then
                DaysOfWeekSelected = DaysOfWeekSelected + 2
            End If
            If CBTuesday.Checked Then
                DaysOfWeekSelected = DaysOfWeekSelected + 4
            End If
            If CBWednesday.Checked Then
                DaysOfWeekSelected = DaysOfWeekSelected + 8
            End If
            If CBThursday.Checked Then
                DaysOfWeekSelected = DaysOfWeekSelected + 16
            End If
            If CBFriday.Checked Then
                DaysOfWeekSelected = DaysOfWeekSelected + 32
            End If
            If CBSaturday.Checked Then
                DaysOfWeekSelected = DaysOfWeekSelected + 64
            End If
            Recurrence.PatternDaysOfWeek = DaysOfWeekSelected
            GetRecurrence = True
        ElseIf GPatternFrequency.Value = "Monthly" Then
            Recurrence.PatternFrequency = RecurrencePatternFrequency.Monthly
            ' "Day" gives an explicit pattern such as day 15 every 2 months. The other option
            ' gives a calculated one such as the second Tuesday every month, taken from the enum
            ' values stored in the combos.
            If GPatternType_Monthly.Value = "Day" Then
                Recurrence.PatternType = RecurrencePatternType.Explicit
                Recurrence.PatternDayOfMonth = EnPatternDayOfMonthMonthly.Value
                Recurrence.PatternInterval = EnPatternIntervalExplicitMonthly.Value
            Else
                Recurrence.PatternType = RecurrencePatternType.Calculated
                Recurrence.PatternOccurrenceOfDayInMonth = CMOccurrenceOfDayInMonthMonthly.Value
                Recurrence.PatternDaysOfWeek = CMDayOfWeekMonthly.Value
                Recurrence.PatternInterval = EnPatternIntervalCalculatedMonthly.Value
            End If
            GetRecurrence = True
        Else
            ' No PatternInterval is written for yearly patterns, so an existing recurrence keeps
            ' whatever interval it already had.
            Recurrence.PatternFrequency = RecurrencePatternFrequency.Yearly
            If GPatternType_Yearly.Value = "Every" Then
                Recurrence.PatternType = RecurrencePatternType.Explicit
                ' The combo has no data values, so the index becomes the month number: the first
                ' entry gives month 1, the fourth gives month 4.
                Recurrence.PatternMonthOfYear = CMMonthOfYearExplicitYearly.SelectedIndex + 1
                Recurrence.PatternDayOfMonth = EnPatternDayOfMonthYearly.Value
            Else
                Recurrence.PatternType = RecurrencePatternType.Calculated
                Recurrence.PatternOccurrenceOfDayInMonth = CMOccurrenceOfDayInMonthYearly.Value
                Recurrence.PatternDaysOfWeek = CMDayOfWeekYearly.Value
                Recurrence.PatternMonthOfYear = CMMonthOfYearCalculatedYearly.SelectedIndex + 1
            End If
            GetRecurrence = True
        End If
    End Function
    ''' <summary>
    ''' Does the reverse of GetRecurrence, copying Recurrence into the controls. With no recurrence
    ''' it shows the weekly panel, puts today in the end-date picker and shows the placeholder
    ''' description.
    ''' </summary>
    Private Sub PopulateRecurrence()
        If Recurrence Is Nothing Then
            ' this is the default recurrence that shows
            GPatternFrequency.Value = "Weekly"
            CmEndDateRange.Value = Now()
            LApptText.Text = "<Not Determined>"
            Exit Sub
        End If

        ' The end date is loaded only for "End by", and the count only for "End after".
        If Recurrence.RangeLimit = RecurrenceRangeLimit.NoEndDate Then
            GRangeLimit.Value = "No End Date"
        ElseIf Recurrence.RangeLimit = RecurrenceRangeLimit.MaxOccurrences Then
            GRangeLimit.Value = "End after"
            EnRangeMaxOccurrences.Value = Recurrence.RangeMaxOccurrences
        ElseIf Recurrence.RangeLimit = RecurrenceRangeLimit.EndDate Then
            GRangeLimit.Value = "End by"
            CmEndDateRange.Value = Recurrence.RangeEndDate
        End If

        If Recurrence.PatternFrequency = RecurrencePatternFrequency.Daily Then
            GPatternFrequency.Value = "Daily"
            ' Any day set other than exactly Weekdays is shown as "Every" with the stored
            ' interval.
            If Recurrence.PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Weekdays Then
                GPatternDaysOfWeek_Daily.Value = "Every weekday"
            Else
                GPatternDaysOfWeek_Daily.Value = "Every"
                EnPatternIntervalDaily.Value = Recurrence.PatternInterval
            End If
        ElseIf Recurrence.PatternFrequency = RecurrencePatternFrequency.Weekly Then
            GPatternFrequency.Value = "Weekly"
            EnPatternIntervalWeekly.Value = Recurrence.PatternInterval
            ' Boxes are only ever ticked here, never cleared, so this relies on them starting
            ' unchecked, as they do on the one call from Load.
            Dim DaysOfWeekSelected As RecurrencePatternDaysOfWeek
            DaysOfWeekSelected = Recurrence.PatternDaysOfWeek
            ' Each test isolates one bit. For 42, the tests for 2, 8 and 32 match, ticking Monday,
            ' Wednesday and Friday.
            If (DaysOfWeekSelected And 1) = 1 Then
                CBSunday.Checked = True
            End If
            If (DaysOfWeekSelected And 2) = 2 Then
                CBMonday.Checked = True
            End If
            If (DaysOfWeekSelected And 4) = 4 Then
                CBTuesday.Checked = True
            End If
            If (DaysOfWeekSelected And 8) = 8 Then
                CBWednesday.Checked = True
            End If
            If (DaysOfWeekSelected And 16) = 16 Then
                CBThursday.Checked = True
            End If
            If (DaysOfWeekSelected And 32) = 32 Then
                CBFriday.Checked = True
            End If
            If (DaysOfWeekSelected And 64) = 64 Then
                CBSaturday.Checked = True
            End If
        ElseIf Recurrence.PatternFrequency = RecurrencePatternFrequency.Monthly Then
            GPatternFrequency.Value = "Monthly"
            ' Calculated maps to the "The" option. Any other type is shown as the explicit "Day"
            ' option.
            If Recurrence.PatternType = RecurrencePatternType.Calculated Then
                GPatternType_Monthly.Value = "The"
                CMOccurrenceOfDayInMonthMonthly.Value = Recurrence.PatternOccurrenceOfDayInMonth
                ' Selection works only if the stored day set is one of the entries added in
                ' PopulateCombos.
                CMDayOfWeekMonthly.Value = Recurrence.PatternDaysOfWeek
                EnPatternIntervalCalculatedMonthly.Value = Recurrence.PatternInterval
            Else
                GPatternType_Monthly.Value = "Day"
                EnPatternDayOfMonthMonthly.Value = Recurrence.PatternDayOfMonth
                EnPatternIntervalExplicitMonthly.Value = Recurrence.PatternInterval
            End If
        ElseIf Recurrence.PatternFrequency = RecurrencePatternFrequency.Yearly Then
            GPatternFrequency.Value = "Yearly"
            If Recurrence.PatternType = RecurrencePatternType.Calculated Then
                GPatternType_Yearly.Value = "The"
                CMOccurrenceOfDayInMonthYearly.Value = Recurrence.PatternOccurrenceOfDayInMonth
                CMDayOfWeekYearly.Value = Recurrence.PatternDaysOfWeek
                ' PatternMonthOfYear 1 to 12 becomes index 0 to 11, the reverse of the + 1 in
                ' GetRecurrence.
                CMMonthOfYearCalculatedYearly.SelectedIndex = Recurrence.PatternMonthOfYear - 1
            Else
                GPatternType_Yearly.Value = "Every"
                CMMonthOfYearExplicitYearly.SelectedIndex = Recurrence.PatternMonthOfYear - 1
                EnPatternDayOfMonthYearly.Value = Recurrence.PatternDayOfMonth
            End If
        End If

        ' Recurrence is not Nothing at this point because of the early exit above, which
        ' GetRecurrenceText requires.
        GetRecurrenceText()

    End Sub

    ''' <summary>
    ''' Validation runs here and again inside GetRecurrence. The form closes with OK only when
    ''' GetRecurrence succeeds, and the caller then reads Recurrence.
    ''' </summary>
    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        If Not ValidRecurrence() Then Exit Sub
        If GetRecurrence() Then
            DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closes without writing the controls back; Recurrence keeps whatever GetRecurrence last wrote
    ''' to it.
    ''' </summary>
    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click

        Me.Close()

    End Sub
    ''' <summary>
    ''' Fills the description label and requires Recurrence to be set. A count-limited series is
    ''' described through a CAppointment wrapped around a temporary appointment from StartDate to
    ''' EndDate. Any other range limit uses Recurrence.Description directly.
    ''' </summary>
    Private Sub GetRecurrenceText()
        If Recurrence.RangeLimit = RecurrenceRangeLimit.MaxOccurrences Then
            Dim Appt As CAppointment
            Dim TApp As Infragistics.Win.UltraWinSchedule.Appointment = New Infragistics.Win.UltraWinSchedule.Appointment(StartDate, EndDate)
            Appt = New CAppointment(TApp, DialogStatus.NEW_DLG)
            Appt.Recurrence = New AppointmentRecurrence
            ' The temporary appointment gets its own AppointmentRecurrence initialized from the
            ' dialog's, not the dialog's object itself; the dialog's Recurrence is still what is
            ' passed to GetRecurrenceText.
            Appt.Recurrence.InitializeFrom(Recurrence, False)
            LApptText.Text = Appt.GetRecurrenceText(Recurrence)
        Else
            LApptText.Text = Recurrence.Description
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the description from the current controls. GetRecurrence writes into Recurrence
    ''' here too, so those settings are already in Recurrence before OK is pressed. None leaves
    ''' Recurrence as Nothing, which shows the placeholder.
    ''' </summary>
    Private Sub PBGetDescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBGetDescription.Click
        If Not ValidRecurrence() Then Exit Sub
        GetRecurrence()
        If Recurrence Is Nothing Then
            LApptText.Text = "<Not Determined>"
        Else
            GetRecurrenceText()
        End If
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        ' Opens this screen's HTML page from the help file at HelpPath.
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\" & "admin_schedule_manage.html")

    End Sub

End Class
