Namespace Infragistics.Samples

    ''' <summary>
    ''' Defines the visual state corresponding to a glyph
    ''' </summary>
    Public Enum VisualState
        ''' <summary>
        ''' Values index the appearance and image arrays, so keep them 0 to 4 in this order.
        ''' </summary>
        Normal
        Disabled
        Pressed
        MouseOver
        PressedAndOver
    End Enum

End Namespace
