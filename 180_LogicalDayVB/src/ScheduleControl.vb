' Enumerates five schedule view kinds: day, week, single and multiple month, and timeline.
Imports Infragistics.Win
Imports System.Windows.Forms

Public Enum ScheduleControl
    DayView
    WeekView
    MonthViewSingle
    MonthViewMulti
    Timeline
End Enum
