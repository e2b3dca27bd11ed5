Imports Infragistics.Win.UltraWinEditors

Namespace Gallery
	' What the gallery forms share when a caption's hover font changes and when they free their pictures.
	Friend Module GalleryControls
		' Gives the label a new font of the style. The old font is disposed, unless the label showed
		' its parent's font, which is not the label's to dispose.
		Friend Sub SetLabelFont(ByVal label As Label, ByVal style As FontStyle)
			Dim oldFont As Font = label.Font
			label.Font = New Font(oldFont.FontFamily, oldFont.Size, style)
			If label.Parent Is Nothing OrElse oldFont IsNot label.Parent.Font Then oldFont.Dispose()
		End Sub

		' The pictures were loaded from files by the form, so they are the form's to dispose.
		Friend Sub DisposeImages(ByVal ParamArray boxes As UltraPictureBox())
			For Each box As UltraPictureBox In boxes
				Dim image As Image = TryCast(box.Image, Image)
				box.Image = Nothing
				If image IsNot Nothing Then image.Dispose()
			Next
		End Sub
	End Module
End Namespace
