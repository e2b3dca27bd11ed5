''' <summary>
''' Five named states with fixed Integer values zero through four, so each maps directly to a plain
''' Integer.
''' </summary>
Public Enum PsychologicalState As Integer
    Elation = 0
    Rage = 1
    Tension = 2
    Apathy = 3
    Ambivalence = 4
End Enum
