''' <summary>
''' Selects placement at the current mouse location or relative to a tile UI element.
''' </summary>
Friend Enum Positioning
	CurrentMouseLocation
	RelativeToTileUIElement
End Enum
