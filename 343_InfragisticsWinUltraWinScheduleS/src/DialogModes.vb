''' <summary>
''' Two enumerations: one picks a kind of date setting (none, a specific date, a day of the week or
''' recurring), the other picks a dialog mode.
''' </summary>
Public Enum DateMode
    None
    _Date
    DayOfWeek
    Recurring
End Enum

Public Enum DialogMode
    WorkingHours
    TimeRangeAppearances
End Enum
