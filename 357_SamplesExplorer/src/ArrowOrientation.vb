' Names the four directions an arrow can point, clockwise from Up.
Namespace SamplesExplorer
    ''' <summary>
    ''' Members take default values 0 to 3 in declared order.
    ''' </summary>
    Public Enum ArrowOrientation
        Up
        Right
        Down
        Left
    End Enum
End Namespace
