' Declares an enumeration with three members: Daily, Weekly, Monthly.
Imports System
Imports Infragistics.Win.UltraWinSchedule

Public Enum AppointmentRanges
    ''' <summary>
    ''' Unassigned members default to Integer values 0, 1, 2.
    ''' </summary>
    Daily
    Weekly
    Monthly
End Enum
