Option Strict On
Option Explicit On
Option Compare Binary

Imports Infragistics.Win.UltraWinSchedule
Imports System.Globalization

''' <summary>
''' Holds Shared helpers for appointment durations and recurrence patterns; none of them keep state
''' between calls.
''' </summary>
Friend Class Utilities

    Public Sub New()

    End Sub

#Region "Scheduler Appointments related methods"

    ' Cultural Independence
    '
    '   This was hard coded to always use a 24 hour clock with a string format of "HH:mm:ss".
    '   There are two problems with this.  First, cultures that use a twelve hour clock format
    '   wouldn't see a 12 hour (AM/PM) display.  Second, when displayed in a non-read-only appointment
    '   display, since we have the time portion of the date-time value set to zero, there is no
    '   seconds value from which to parse a legal value.  Nevertheless, when using the display strings
    '   formed from the 24 hour format, because of the presence of the seconds portion it would time 
    '   value.
    '
    '   Doing this properly requires a number of steps, including creating custom formatting providers
    '   if we want to preserve seconds, or throwing out the seconds value in the format string.  Because
    '   of this, the temporary solution is to ditch the seconds field.  But we don't wish the sort
    '   the decision whether to use a 24 Hr clock or a 12 Hr clock on greater system based culture
    '   information.  Unfortunately, that is not easily accessible when a display may be going to
    '   multiple target cultures.  For now, just handle it in this app.  We can probably address
    '   this globally somewhere within the KLBL if we need to.
    '
    '   The formalized definition of the Long Time Pattern is beneath DateTimeFormatInfo.
    '
    Friend Shared ReadOnly Property TimeFormatString() As String
        Get

            ' The pattern comes from the current culture, so twelve or twenty-four hour display
            ' follows the user's settings.
            Dim timeFormat As String = CultureInfo.CurrentCulture.DateTimeFormat.LongTimePattern

            ' Get rid of the seconds element. While seconds display is extremely useful,
            ' it isn't parsed when displays have a zeroed seconds value, so just get rid
            ' of it such that we can parse.
            timeFormat = timeFormat.Replace(":s", String.Empty)

            ' If there is no colon searator, just get rid of the seconds.
            timeFormat = timeFormat.Replace("s", String.Empty)


            ' Both replacements are needed. "HH:mm:ss" becomes "HH:mms" after the first and
            ' "HH:mm" after the second, and "h:mm:ss tt" ends as "h:mm tt".
            Return timeFormat

        End Get
    End Property

    ''' <summary>
    ''' Always counts on the Gregorian calendar, whatever calendar the culture uses; a February in a
    ''' leap year gives 29.
    ''' </summary>
    Friend Shared Function GetTotalNumberOfDaysInMonth(ByVal theDate As Date) As Integer
        Dim gregCalendar As New GregorianCalendar
        Return gregCalendar.GetDaysInMonth(theDate.Year, theDate.Month)
    End Function


    ''' <summary>
    ''' DayNames is ordered by DayOfWeek with Sunday first, regardless of the culture's first day of
    ''' the week.
    ''' </summary>
    Friend Shared ReadOnly Property DaysOfWeek() As String()
        Get
            Return CultureInfo.CurrentCulture.DateTimeFormat.DayNames
        End Get
    End Property


    ''' <summary>
    ''' MonthNames holds thirteen entries so calendars with a thirteenth month fit; only the first
    ''' twelve are copied.
    ''' </summary>
    Friend Shared ReadOnly Property MonthsOfYear() As String()
        Get
            Dim values(11) As String
            Dim monthNames() As String = CultureInfo.CurrentCulture.DateTimeFormat.MonthNames

            For i As Integer = 0 To 11
                values(i) = monthNames(i)
            Next

            Return values
        End Get
    End Property

    ''' <summary>
    ''' Picks the largest unit that comes out as a whole, half or quarter number of at least one,
    ''' trying months, weeks, days, then hours. A month counts as 30 days, as in ParseTimeSpan. For
    ''' example, 30 days gives "1 month", 14 days "2 weeks", 45 days "1.5 months", 36 hours "1.5
    ''' days" and 20 minutes "20 minutes".
    ''' </summary>
    Friend Shared Function FormatTimeSpan(ByVal timeSpan As TimeSpan, _
                                          ByVal encloseInParentheses As Boolean) As String

        Dim minutes = timeSpan.TotalMinutes
        ' The larger units use absolute values, so a negative span of two hours formats as "2
        ' hours"; only the minute fallback keeps the sign.
        Dim hours = System.Math.Abs(timeSpan.TotalHours)
        Dim days = System.Math.Abs(timeSpan.TotalDays)
        Dim weeks = System.Math.Abs(days / 7)
        Dim months = System.Math.Abs(days / 30)

        Dim value As String = String.Empty

        If minutes = 0 Then
            value = "0 minutes"
        End If

        ' IsFormattable overwrites this through ByRef with the decimals the matched value needs,
        ' and leaves "f0" after a rejected value.
        Dim specifier = "f0"

        If Utilities.IsFormattable(months, specifier) Then
            value = months.ToString(specifier) & " month"

            If months > 1 Then
                value &= "s"
            End If

        ElseIf Utilities.IsFormattable(weeks, specifier) Then
            value = weeks.ToString(specifier) & " week"

            If weeks > 1 Then
                value &= "s"
            End If

        ElseIf Utilities.IsFormattable(days, specifier) Then
            value = days.ToString(specifier) & " day"

            If days > 1 Then
                value &= "s"
            End If

        ElseIf Utilities.IsFormattable(hours, specifier) Then
            value = hours.ToString(specifier) & " hour"

            If hours > 1 Then
                value &= "s"
            End If

        Else
            value = minutes.ToString("f0") & " minute"

            ' Zero takes the plural, giving "0 minutes".
            If minutes > 1 OrElse minutes = 0 Then
                value &= "s"
            End If
        End If

        If encloseInParentheses Then
            value = "(" & value & ")"
        End If

        Return value

    End Function

    ''' <summary>
    ''' Accepts values of one or more that are whole (f0), halves (f1) or quarters (f2): 2 gives
    ''' "f0", 1.5 "f1", 1.25 "f2". Anything else, such as 1.1, returns False.
    ''' </summary>
    Private Shared Function IsFormattable(ByVal value As Double, ByRef formatSpecifier As String) As Boolean
        formatSpecifier = "f0"
        Dim f As Boolean = False

        ' Values under one are rejected so the caller drops to the next smaller unit. 12 hours
        ' gives days of 0.5, so it is shown as "12 hours".
        If value < 1 Then
            Return False
        ElseIf (value Mod 1 = 0) Then
            f = True
            formatSpecifier = "f0"
        ElseIf (value Mod 0.5 = 0) Then
            f = True
            formatSpecifier = "f1"
        ElseIf ((value Mod 0.25 = 0) Or (value Mod 0.75 = 0)) Then
            f = True
            formatSpecifier = "f2"
        End If

        Return f

    End Function

    ''' <summary>
    ''' Reads text such as "2 weeks" or "1.5 hours" into timeSpan. Matching is case-sensitive, and
    ''' the first unit found in the order minute, hour, day, week, month, year decides. Weeks are 7
    ''' days, months 30 and years 365. Returns False and leaves TimeSpan.Zero when no unit word is
    ''' present or the number cannot be converted.
    ''' </summary>
    Friend Shared Function ParseTimeSpan(ByVal value As String, ByRef timeSpan As System.TimeSpan) As Boolean

        ' Initialize timeSpan. If no data is parsed from value, then 
        ' explicitly set timeSpan to TimeSpan.Zero.
        timeSpan = System.TimeSpan.Zero

        ' Nothing returns False rather than throwing.
        If value Is Nothing Then
            Return False
        End If

        If (value.IndexOf("minute") > -1) Or _
            (value.IndexOf("hour") > -1) Or _
            (value.IndexOf("day") > -1) Or _
            (value.IndexOf("week") > -1) Or _
            (value.IndexOf("month") > -1) Or _
            (value.IndexOf("year") > -1) Then

            Dim v = value
            Dim isMinutes As Boolean = False
            Dim isHours As Boolean = False
            Dim isDays As Boolean = False
            Dim isWeeks As Boolean = False
            Dim isMonths As Boolean = False
            Dim isYears As Boolean = False


            If value.IndexOf("minute") > -1 Then
                v = v.Replace("minute", String.Empty)
                isMinutes = True

            ElseIf value.IndexOf("hour") > -1 Then
                v = v.Replace("hour", String.Empty)
                isHours = True

            ElseIf value.IndexOf("day") > -1 Then
                v = v.Replace("day", String.Empty)
                isDays = True

            ElseIf value.IndexOf("week") > -1 Then
                v = v.Replace("week", String.Empty)
                isWeeks = True

            ElseIf value.IndexOf("month") > -1 Then
                v = v.Replace("month", String.Empty)
                isMonths = True

            ElseIf value.IndexOf("year") > -1 Then
                v = v.Replace("year", String.Empty)
                isYears = True

            End If

            ' Removing the unit first and then every "s" strips plurals, so "3 days" leaves "3".
            ' Any other text stays, including parentheses from FormatTimeSpan with
            ' encloseInParentheses set, and makes the conversion fail.
            v = v.Replace("s", String.Empty)
            v = v.Replace(" ", String.Empty)

            Try
                ' Converts with the current culture, the same one FormatTimeSpan uses for "f1" and
                ' "f2", so the decimal separator agrees. Empty text or an overflowing value throws
                ' and ends in the Catch.
                Dim val = System.Convert.ToDouble(v)

                If isMinutes Then
                    timeSpan = System.TimeSpan.FromMinutes(val)

                ElseIf isHours Then
                    timeSpan = System.TimeSpan.FromHours(val)

                ElseIf isDays Then
                    timeSpan = System.TimeSpan.FromDays(val)

                ElseIf isWeeks Then
                    timeSpan = System.TimeSpan.FromDays(val * 7)

                ElseIf isMonths Then
                    timeSpan = System.TimeSpan.FromDays(val * 30)

                ElseIf isYears Then
                    timeSpan = System.TimeSpan.FromDays(val * 365)

                End If

                Return True

            Catch
                Return False

            End Try

        End If

        Return False

    End Function

    ''' <summary>
    ''' Walks from the first of the month to the first day with the same weekday, then steps by
    ''' weeks. Only a fifth occurrence maps to Last; a fourth occurrence maps to Fourth even when no
    ''' fifth follows. With the first such weekday on the 1st, the 22nd gives Fourth and the 29th
    ''' gives Last.
    ''' </summary>
    Friend Shared Function GetOccurrenceOfDayInMonth(ByVal theDate As Date) As RecurrencePatternOccurrenceOfDayInMonth
        ' This method returns and enumeration value directly corresponding to the supplied date. 
        ' Specifically, it returns the numerical occurrence of the weekday of the date within
        ' the month in which that date falls.

        ' This method is called when the Appointment.RecurrenceExcludeDay method is invoked
        ' on a monthly frequency appointment. The exclude day support for monthly frequency is
        ' based on Outlook's support for recurring appointments. In Outlook, an occurrence
        ' that falls on the nth weekday within a month is only remove when the user specifies
        ' the nth occurrence exclusion. Deletion of an instance of a given weekday within a
        ' month does not delete other instances of that weekday from the recurrence pattern.

        Dim result As RecurrencePatternOccurrenceOfDayInMonth

        Dim firstDateGuess As New Date(theDate.Year, theDate.Month, 1, 0, 0, 0)

        ' The same weekday always appears within the first seven days, so this loop always exits
        ' with a match.
        For i As Integer = 1 To 7
            If firstDateGuess.DayOfWeek = theDate.DayOfWeek Then
                Exit For
            End If

            firstDateGuess = firstDateGuess.AddDays(1)
        Next

        ' Only dates are compared, so the time of day of theDate is ignored.
        If firstDateGuess.Date = theDate.Date Then
            result = RecurrencePatternOccurrenceOfDayInMonth.First

        Else
            Dim nextDate = firstDateGuess.Date.AddDays(7)

            If nextDate.Month <> theDate.Month Then
                result = RecurrencePatternOccurrenceOfDayInMonth.Last

            ElseIf nextDate = theDate.Date Then
                result = RecurrencePatternOccurrenceOfDayInMonth.Second

            Else
                nextDate = firstDateGuess.Date.AddDays(14)

                If nextDate.Month <> theDate.Month Then
                    result = RecurrencePatternOccurrenceOfDayInMonth.Last

                ElseIf nextDate = theDate.Date Then
                    result = RecurrencePatternOccurrenceOfDayInMonth.Third

                Else
                    nextDate = firstDateGuess.Date.AddDays(21)

                    If nextDate.Month <> theDate.Month Then
                        result = RecurrencePatternOccurrenceOfDayInMonth.Last

                    ElseIf nextDate = theDate.Date Then
                        result = RecurrencePatternOccurrenceOfDayInMonth.Fourth

                    Else
                        result = RecurrencePatternOccurrenceOfDayInMonth.Last

                    End If

                End If
            End If
        End If

        Return result

    End Function

    Friend Shared Function GetShortestDurationFromDaysOfWeek(ByVal daysOfWeek As RecurrencePatternDaysOfWeek) As TimeSpan
        ' This method returns a TimeSpan equal to the shortest amount of time between successive
        ' occurrences of a given weekly frequency appointment. Infragistics considers a weekly
        ' frequency timespan to be the absolute minimum along all possible timespans between
        ' consecutive start times of a series of occurrences.
        '
        ' If only one weekday is specified as an occurrence day of week, then the shortest time
        ' span is trivially equal to one week (7 days).
        '
        ' If more than one weekday is specified as an occurrence day of week, then the shortest
        ' time span is the shortest number of days between two different weekdays that are
        ' specified as an occurrence day. Note that because Infragistics uses the value of the
        ' shortest timespan to determine the frequency by which Infragistics repeats the series
        ' of occurrences from the start of the series that matches the pattern, in daily frequency
        ' patterns, the shortest timespan cannot be longer than the duration between the start
        ' times of the last ocurrence in one week and the first ocurrence in a following week.
        ' This means that if the pattern involves more than one occurrence on Thursday but only
        ' one occurrence on the remaining weekdays, then the shortest timespan is one week
        ' (7 days) since the presence of more than one occurrence in any given week would 
        ' result in duplicate occurrences from subsequent recurrences of the pattern.
        '
        ' The first task is to account for situations in which the first selected weekday does
        ' not occur before the last selected weekday in a given week. In this case, the selected
        ' weekdays at the beginning of the week cannot be used in determining the shortest
        ' time span. For example, if Saturday and Sunday are the only selected weekdays, then
        ' the shortest timespan could not be less than a week since there are no two selected
        ' weekdays that occur in "normal order" within the same week.
        '
        ' This method deals with this by bit shifting all weekdays to the left by one week and
        ' then performing the same computation within the first seven elements of the boolean
        ' array. For example, if Saturday Sunday are selected the first seven elements of the
        ' boolean array are set to true in elements that correspond to Saturday and Sunday
        ' and false for the remaining elements. Elements seven through thirteen are set to
        ' true in elements seven and eight (the shifted Saturday and Sunday). This allows
        ' one to search for the shortest timespan by searching for elements of the array 
        ' that equal true for the seven elements corresponding to Sunday through Saturday.
        '
        ' Last, if the supplied argument is invalid because it does not equate to a combination
        ' of days of week shorter than one week in duration, return 7 days as the shortest
        ' timespan.

        Dim weekdaysAreSelected(14) As Boolean

        ' First clear out any existing recurrence in the array.
        For i As Integer = 0 To 13
            weekdaysAreSelected(i) = False
        Next

        ' Determine if the specified weekdays are present in daysOfWeek...
        For i As Integer = 0 To 6
            ' Bit i is read as DayOfWeek i, Sunday as 1 and Saturday as 64; higher bits are never
            ' read.
            Dim value = CInt(Math.Pow(2, i))

            weekdaysAreSelected(i) = (daysOfWeek And value) = value
        Next

        ' Copy the previous weeks weekdays into the second week. Days one through seven of the 
        ' array represent a single seven day week. Days eight through fourteen represent exactly
        ' what the next weeks appointment pattern could look like.
        For i As Integer = 7 To 13
            ' The copied week lets a gap wrap across the end of the week. Saturday and Sunday give
            ' indices 0, 6, 7 and 13, so the shortest gap is 1 day, from 6 to 7.
            weekdaysAreSelected(i) = weekdaysAreSelected(i - 7)
        Next

        Dim firstTrueIndex = -1
        ' Starting at 7 makes a single selected day, or none, return one week. Monday, Wednesday
        ' and Friday give gaps of 2, 2 and 3, so 2 days.
        Dim shortestDuration = 7
        Dim daysBetween As Integer

        ' Search the array. Once a value of true is encountered, it is the smallest index on day
        ' of week representing the first time that the recurrence occurs. After the first true
        ' has been encountered, search for another true. If the next true found is greater than
        ' index one, then it is the first day of week that occurs within the same week after a
        ' prior selected day of week. The integer value of the difference between the indicies
        ' of the days of the week is the difference in days between the first day in that week
        ' and, for example, it there is a third day the time difference in days between the second
        ' and third day of the week. Since it is assumed that each array index is a calendar day
        ' from the previous array index, the number of calendar days between the indices is also
        ' the actual, absolute time difference, in days, between the two instances.
        For i As Integer = 0 To 13
            ' Each gap is measured from the previous selected index, so only consecutive
            ' selections are compared.
            If weekdaysAreSelected(i) Then
                ' If weekday is selected and this is the first true selected weekday, then mark...
                If (weekdaysAreSelected(i) = True) AndAlso _
                   (firstTrueIndex = -1) Then
                    ' Store the value in index.
                    firstTrueIndex = i

                    ' If a prior true index is stored in index and current index weekday is true...
                ElseIf (weekdaysAreSelected(i) = True) AndAlso _
                   (firstTrueIndex >= 0) Then
                    ' Determine number of calendar days between this weekday and the last one...
                    daysBetween = i - firstTrueIndex

                    ' Keep track of the shortest duration (in calendar days) between consecutive
                    ' true weekdays, passing to the subsequent comparisons the shortest timespan
                    ' encountered in thier comparisons.
                    shortestDuration = Math.Min(shortestDuration, daysBetween)

                    ' Store a new true weekday index...
                    firstTrueIndex = i

                End If
            End If
        Next

        ' Whole days only, between 1 and 7.
        Return New TimeSpan(shortestDuration, 0, 0, 0)

    End Function

    Friend Shared Function GetRecurrencePatternDaysOfWeekFromDayOfWeek(ByVal dayOfWeek As System.DayOfWeek) As RecurrencePatternDaysOfWeek
        ' Converts the Framework DayOfWeek enum value to the equivalent indexed bit value
        ' of the Infragistics RecurrencePatternDaysOfWeek enum value.

        Dim index = CInt(dayOfWeek)

        ' Sunday (0) gives 1 and Saturday (6) gives 64, the same bit order
        ' GetShortestDurationFromDaysOfWeek reads.
        Dim value = CInt(Math.Pow(2, index))

        Return CType(value, RecurrencePatternDaysOfWeek)

    End Function

    ''' <summary>
    ''' Two Nothing values are equal and one Nothing is unequal. Otherwise only the properties
    ''' listed below are compared; a difference in any other property does not make the result
    ''' False.
    ''' </summary>
    Friend Shared Overloads Function AreRecurrencesEqual(ByVal recurrence1 As AppointmentRecurrence, ByVal recurrence2 As AppointmentRecurrence) As Boolean
        If recurrence1 Is Nothing AndAlso recurrence2 Is Nothing Then
            Return True
        End If

        If (recurrence1 Is Nothing And recurrence2 IsNot Nothing) _
           Or (recurrence2 Is Nothing And recurrence1 IsNot Nothing) Then
            Return False
        End If

        ' Both are non-Nothing here.
        If recurrence1.OccurrenceStartTime = recurrence2.OccurrenceStartTime AndAlso _
            recurrence1.OccurrenceDuration.TotalMinutes = recurrence2.OccurrenceDuration.TotalMinutes AndAlso _
            recurrence1.PatternDayOfMonth = recurrence2.PatternDayOfMonth AndAlso _
            recurrence1.PatternDaysOfWeek = recurrence2.PatternDaysOfWeek AndAlso _
            recurrence1.PatternFrequency = recurrence2.PatternFrequency AndAlso _
            recurrence1.PatternInterval = recurrence2.PatternInterval AndAlso _
            recurrence1.PatternMonthOfYear = recurrence2.PatternMonthOfYear AndAlso _
            recurrence1.PatternOccurrenceOfDayInMonth = recurrence2.PatternOccurrenceOfDayInMonth AndAlso _
            recurrence1.PatternType = recurrence2.PatternType AndAlso _
            recurrence1.RangeEndDate = recurrence2.RangeEndDate AndAlso _
            recurrence1.RangeLimit = recurrence2.RangeLimit AndAlso _
            recurrence1.RangeMaxOccurrences = recurrence2.RangeMaxOccurrences AndAlso _
            recurrence1.RangeStartDate = recurrence2.RangeStartDate Then

            Return True
        End If

        Return False

    End Function

#End Region

End Class
