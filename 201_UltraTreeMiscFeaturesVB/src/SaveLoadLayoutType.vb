''' <summary>
''' Bit flags, so format and direction combine: Xml Or Save = 6.
''' </summary>
<Flags()> _
Public Enum SaveLoadLayoutType
    Binary = 1
    Xml = 2
    Save = 4
    Load = 8
End Enum
