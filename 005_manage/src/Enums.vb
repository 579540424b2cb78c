''' <summary>
''' How the appointment dialog was opened: a new appointment, one appointment, a whole series, or
''' one occurrence of a series. UNKNOWN is used where the caller only reads an appointment.
''' </summary>
Public Enum DialogStatus
    UNKNOWN
    NEW_DLG
    EDIT_SINGLE_DLG
    EDIT_RECURRING_DLG
    EDIT_SINGLE_RECURRING_DLG
End Enum

''' <summary>
''' The attendance statuses (index into StatusList, stored in AppointmentStatus.StatusId) that
''' use no session: 2 the appointment called off, 4 cancelled by the client (SetFee charges the
''' cancel fee), 5 no show.
''' </summary>
Public Enum FAppointmentStatusEnum
    UNSCHEDULED = 2
    CLIENTCANCELED = 4
    NOSHOW = 5
End Enum
