''' <summary>
''' Defines two distinct choices, Appointment and Scheduling, as enumeration values.
''' </summary>
Public Enum AppointmentDialog2007View
    Appointment
    Scheduling
End Enum
