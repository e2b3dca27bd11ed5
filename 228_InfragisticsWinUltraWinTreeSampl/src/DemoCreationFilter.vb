Imports System.Text

''' <summary>
''' Replaces the whole list view content with a two-paragraph description. It stays active until
''' the form sets CreationFilter to Nothing on the first drop.
''' </summary>
Public Class DemoCreationFilter
	Implements IUIElementCreationFilter

	Public Sub AfterCreateChildElements(ByVal parent As Win.UIElement) Implements IUIElementCreationFilter.AfterCreateChildElements

		' Exact type comparison, so derived element types are left alone.
		If parent.GetType() Is GetType(Win.UltraWinListView.UltraListViewUIElement) Then

			' Clear existing default child elements (text, images, checkbox, etc).
			parent.ChildElements.Clear()

			' Define text to convey purpose of sample.
			Dim text As New StringBuilder()
			text.Append(My.Resources.Resources.ConcurrentSelectionDescription1)
			text.AppendLine(String.Empty)
			text.AppendLine(String.Empty)
			text.Append(My.Resources.Resources.ConcurrentSelectionDescription2)

			' Create new child element. 
			Dim messageElement As New TextUIElement(parent, text.ToString)

			' Configure child element.
			messageElement.MultiLine = True
			messageElement.WrapText = True
			' Covers the full control area, inset by the padding.
			messageElement.Rect = parent.Rect
			messageElement.Padding = New Size(10, 10)

			' Add element back as a child element.
			parent.ChildElements.Add(messageElement)

		End If

	End Sub

	Public Function BeforeCreateChildElements(ByVal parent As Win.UIElement) As Boolean Implements IUIElementCreationFilter.BeforeCreateChildElements
		' False lets the default children be created, so that AfterCreateChildElements can
		' clear them and replace them.
		Return False
	End Function

End Class
