' Builds formatted UltraToolTipInfo objects whose markup puts a 32-pixel icon beside either a
' wrapped description or bold class and property labels. The icon is read from an embedded image
' resource and encoded inline. GenerateFormattedTooltip picks the icon through GetImageString,
' then fills in the text, using SplitString to wrap descriptions at 40 characters. The label words
' live in shared fields, so LocalizeStrings must run before tooltips are generated for new labels
' to appear; tooltips already built keep their old text.
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports Infragistics.Win.FormattedLinkLabel
Imports Infragistics.Win.UltraWinToolTip

''' <summary>
''' Provides utility functions for generating formatted tooltips.
''' </summary>
Public Class FormattedTooltipUtils

	''' <summary>
	''' Cache of encoded image strings; an empty value tells the property getters to read and encode
	''' the resource.
	''' </summary>
	Private Shared m_propertyImage As String = String.Empty
	Private Shared m_informationImage As String = String.Empty

	''' <summary>
	''' Bold label words used by the Property layout; these are the defaults until LocalizeStrings
	''' replaces them.
	''' </summary>
	Private Shared m_propertyString As String = "Property"
	Private Shared m_classString As String = "Class"

	Public Enum ResourceImageType
		Information = 0
		[Property] = 1
	End Enum

	Private Shared ReadOnly Property InformationImage() As String
		Get
			If m_informationImage = String.Empty Then
				' Reads the embedded manifest resource; the stream and image are disposed once the
				' encoded string has been kept.
				Using stream As Stream = _
					(Assembly.GetExecutingAssembly().GetManifestResourceStream("UltraTimeLineView_VB.Information.png"))

					Using img As Image = Image.FromStream(stream)
						m_informationImage = (FormattedLinkEditor.EncodeImage(img))
					End Using
				End Using
			End If

			Return m_informationImage
		End Get
	End Property

	Private Shared ReadOnly Property PropertyImage() As String
		Get
			If m_propertyImage = String.Empty Then
				Using stream As Stream = _
					(Assembly.GetExecutingAssembly().GetManifestResourceStream("UltraTimeLineView_VB.Property.png"))

					Using img As Image = Image.FromStream(stream)
						m_propertyImage = (FormattedLinkEditor.EncodeImage(img))
					End Using
				End Using
			End If

			Return m_propertyImage
		End Get
	End Property 'PropertyImage

	Public Shared Function GenerateFormattedTooltip(ByVal type As ResourceImageType, _
													ByVal className As String, _
													ByVal propertyName As String, _
													ByVal description As String) As UltraToolTipInfo
		Dim info As New UltraToolTipInfo()
		Dim text As New StringBuilder()
		Dim imageData As String = GetImageString(type)

		' Only Information and Property have icons; any other enum value gets no img tag and no
		' text from the Select below, so its tooltip is empty.
		If imageData <> String.Empty Then
			text.Append("<img data='" & imageData & "' align='Left' height='32px' width='32px' HSpace='5' />")
		End If

		Select Case type
			Case ResourceImageType.Information
				text.Append(SplitString(description, 40))
				Exit Select
			Case ResourceImageType.[Property]
				'formated string for property tooltips
				text.Append("<b>")
				text.Append(m_classString)
				text.Append(": </b>")
				text.Append(className)
				text.Append("<br/>")
				text.Append("<b>")
				text.Append(m_propertyString)
				text.Append(": </b>")
				text.Append(propertyName)
				' Description is optional here; when present it goes after a paragraph break and
				' is wrapped like the Information case.
				If description <> String.Empty Then
					text.Append("<p/>" & SplitString(description, 40))
				End If
				Exit Select
		End Select

		info.ToolTipTextStyle = Infragistics.Win.ToolTipTextStyle.Formatted
		info.ToolTipTextFormatted = text.ToString()

		Return info
	End Function 'GenerateFormattedTooltip

	Private Shared Function SplitString(ByVal text As String, ByVal length As Integer) As String
		Dim location As Integer = 0
		Dim newText As String = text

		' Inserts a break at the first space at least length characters past the previous break
		' point, searching the lengthened string. For example, with length 40 and a space at 43,
		' the "<br/>" goes in at 43 and the next search starts at 83. The loop stops when fewer
		' than length characters remain after the last break or no later space exists, so words
		' are never cut.
		While (newText.Length - location) >= length
			location = newText.IndexOf(" "c, location + length)

			If location < 0 Then
				Exit While
			End If

			newText = newText.Insert(location, "<br/>")
		End While

		Return newText
	End Function 'SplitString

	Private Shared Function GetImageString(ByVal type As ResourceImageType) As String
		Select Case type
			Case ResourceImageType.Information
				Return InformationImage

			Case ResourceImageType.[Property]
				Return PropertyImage

			Case Else
				Return String.Empty
		End Select

	End Function 'GetImageString

	''' <summary>
	''' Replaces the bold labels for every Property tooltip generated afterwards, across the whole
	''' application.
	''' </summary>
	Public Shared Sub LocalizeStrings(ByVal classString As String, ByVal propertyString As String)

		m_classString = classString
		m_propertyString = propertyString

	End Sub

End Class 'FormattedTooltipUtils
