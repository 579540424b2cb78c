' Stand-in for the enums of Infragistics.Win.UltraWinSchedule that 005_manage and 004_Fitness3 use.
' The code ANDs RecurrencePatternDaysOfWeek with literal bit values and compares PropertyIds with
' literal numbers, so those carry fixed numbers.

Namespace Infragistics.Win.UltraWinSchedule

    <Flags()>
    Public Enum RecurrencePatternDaysOfWeek
        None = 0
        Sunday = 1
        Monday = 2
        Tuesday = 4
        Wednesday = 8
        Thursday = 16
        Friday = 32
        Saturday = 64
        WeekDays = 62
        WeekendDays = 65
        AllDays = 127
    End Enum

    Public Enum RecurrencePatternFrequency
        Daily = 0
        Weekly = 1
        Monthly = 2
        Yearly = 3
    End Enum

    ''' <summary>Explicit: a day number of the month; Calculated: the Nth given day of the month.</summary>
    Public Enum RecurrencePatternType
        Explicit = 0
        Calculated = 1
    End Enum

    Public Enum RecurrencePatternOccurrenceOfDayInMonth
        First = 1
        Second = 2
        Third = 3
        Fourth = 4
        Last = 5
    End Enum

    ''' <summary>The code uses three sets of names for the same three limits.</summary>
    Public Enum RecurrenceRangeLimit
        NoLimit = 0
        LimitByNumberOfOccurrences = 1
        LimitByDate = 2
        NoEndDate = 0
        EndAfter = 1
        MaxOccurrences = 1
        EndByDate = 2
        EndDate = 2
    End Enum

    Public Enum RecurrenceEditType
        Series = 1
        Occurrence = 2
    End Enum

    Public Enum RecurrenceDialogResult
        Cancel = 0
    End Enum

    ''' <summary>Ids of the appointment properties a CalendarInfoChanged reports (FmMain saves on 7, 29, 8, 253, 240).</summary>
    Public Enum PropertyIds
        Appointments = 1
        Appointment = 2
        StartDateTime = 7
        AllDayEvent = 8
        EndDateTime = 29
        Subject = 253
        Description = 254
        Location = 255
        IsRemoved = 256
        DataKey = 257
        BarColor = 258
        Reminder = 259
        Recurrence = 260
        Visible = 261
        OwnerKey = 240
        Owner = 240
    End Enum

    Public Enum TimeSlotInterval
        FiveMinutes = 5
        SixMinutes = 6
        TenMinutes = 10
        FifteenMinutes = 15
        ThirtyMinutes = 30
        SixtyMinutes = 60
    End Enum

    Public Enum DayViewGroupingStyle
        DateWithinOwner = 0
        OwnerWithinDate = 1
    End Enum

    Public Enum WeekendDisplayStyleEnum
        Full = 1
    End Enum

    Public Enum ViewStyle
        Standard = 1
        Office2003 = 2
        Office2007 = 3
    End Enum

    Public Enum SchedulePrintRange
        CurrentPage = 1
        Days = 2
        SpecifiedDateRange = 3
    End Enum

    Public Enum SchedulePrintStyle
        Daily = 0
        Weekly = 1
        Calendar = 3
    End Enum

    ''' <summary>A weekly print: the hours of each day per staff member (0, as the weekly schedule by
    ''' staff member asks with its hours), or the days side by side (1).</summary>
    Public Enum WeeklyLayoutStyle
        WorkingHourDays = 0
        FitToWidth = 1
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinSchedule.MonthViewMulti
    Public Enum MonthViewMultiAction
        PreviousWeek = 2
        NextWeek = 3
    End Enum
End Namespace
