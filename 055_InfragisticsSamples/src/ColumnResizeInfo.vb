''' <summary>
''' Holds a grid column together with a starting point and its starting width.
''' </summary>
Friend Class ColumnResizeInfo
    Public Property Origin As Point
    Public Property Column As Win.UltraWinGrid.UltraGridColumn
    Public Property InitialWidth As Integer
End Class
