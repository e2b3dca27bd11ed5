' Converts an HTML stream into report content by reading tokens from a Reader and appending text
' runs, line breaks, images and lists to the given container. Recognized start tags change the
' running formatting state (font name, size index, style flags, color, active hyperlink), and the
' matching end tags restore it, using two stacks. Content and whitespace go into the current text
' block, which is created only when something must be written. Block tags clear that block so the
' next output starts a new one. GetFont, GetBrush and GetStyle cache their objects per instance,
' so a repeated combination of formatting reuses the same Style.
Imports System.IO

Imports Infragistics.Documents.Reports.Report
Imports Infragistics.Documents.Reports.Report.Text
Imports Infragistics.Documents.Reports.Report.List

Imports Infragistics.Documents.Reports.HTML
Imports Infragistics.Documents.Reports.Graphics
Imports Infragistics.Documents.Reports.Utils

Namespace DocumentExporterGallery.Infragistics.Guidance.Documents
  ''' <summary>
  ''' Loads HTML or RTF file into the IContainer.
  ''' </summary>
  Public Class HTMLExample

    ''' <summary>
    ''' Maps lowercase tag names to the numeric codes that both Select Case blocks in Load switch
    ''' on. Tags missing from this table are skipped entirely.
    ''' </summary>
    Private Shared _symbols As Dictionary(Of String, Short)
    ''' <summary>
    ''' Point sizes indexed by the HTML size value 0 to 7. GetFont clamps the value into that range
    ''' before the lookup, so index 3 gives 12 points.
    ''' </summary>
    Private Shared _fontSizes As Integer() = New Integer() {6, 8, 10, 12, 14, 18, 24, 36}

    Shared Sub New()

      _symbols = New Dictionary(Of String, Short)(100)
      _symbols.Add("b", 1)
      _symbols.Add("i", 2)
      _symbols.Add("u", 3)
      _symbols.Add("font", 4)
      _symbols.Add("a", 5)
      _symbols.Add("br", 6)
      _symbols.Add("p", 7)
      _symbols.Add("div", 8)
      _symbols.Add("img", 9)
      _symbols.Add("ul", 10)
      _symbols.Add("ol", 11)
      _symbols.Add("li", 12)

    End Sub

    ''' <summary>
    ''' Loads html.
    ''' </summary>
    Public Sub Load(ByVal container As IContainer, ByVal stream As FileStream)
      Dim fontName As String = "Arial"
      ' The size holds an index into _fontSizes, not points, so the default of 3 renders as 12
      ' points.
      Dim fontSize As Single = _baseFontSize
      ' Nothing is the zero value of the enum, meaning no bold, italic or underline flags.
      Dim fontStyle As FontStyle = Nothing
      Dim fontColor As Color = Colors.Black
      Dim style As Style = Me.GetStyle(Me.GetFont(fontName, fontSize, fontStyle), Me.GetBrush(fontColor))
      Dim hyperlink As Hyperlink = Nothing

      ' Applied to every new text block, so each block gets a margin of 5 and an interval of 2.
      Dim pattern As TextPattern = New TextPattern()
      pattern.Margins.All = 5
      pattern.Interval = 2

      Dim text As IText = Nothing

      Dim list As IList = Nothing

      ' states saves name, size and color at each font start tag so the end tag can restore them.
      ' styles saves the style flags at each p or div start tag.
      Dim states As Stack(Of FontState) = New Stack(Of FontState)()
      Dim styles As Stack(Of FontStyle) = New Stack(Of FontStyle)()

      Dim textReader As StreamReader = New StreamReader(stream)
      Dim reader = New Reader(textReader)
      Dim element As Element
      ' While space is True, whitespace tokens are dropped. This collapses runs of whitespace into
      ' one space and drops whitespace right after a block break, line break or list item.
      Dim space As Boolean = True

      While True
        element = reader.[Next]()

        ' A Nothing element marks the end of input, so the reader is closed and the loop ends.
        If element Is Nothing Then
          textReader.Close()
          Exit While
        End If

        Select Case element.Type
          Case ElementType.StartTag
            Dim startTag As StartTag = element

            ' Lowercasing makes tag matching case-insensitive, because the table keys are
            ' lowercase.
            Dim tagName As String = startTag.Name.ToLower()

            If _symbols.ContainsKey(tagName) = False Then
              Continue While
            End If

            Dim index As Integer = _symbols(tagName)

            Select Case index
              Case 1
                ' The flag is added to the accumulated flags, and the current brush is kept, so
                ' bold inside colored text stays colored.
                fontStyle = fontStyle Or Global.Infragistics.Documents.Reports.Graphics.FontStyle.Bold
                style = Me.GetStyle(Me.GetFont(fontName, fontSize, fontStyle), style.Brush)
              Case 2
                fontStyle = fontStyle Or Global.Infragistics.Documents.Reports.Graphics.FontStyle.Italic
                style = Me.GetStyle(Me.GetFont(fontName, fontSize, fontStyle), style.Brush)
              Case 3
                fontStyle = fontStyle Or Global.Infragistics.Documents.Reports.Graphics.FontStyle.Underline
                style = Me.GetStyle(Me.GetFont(fontName, fontSize, fontStyle), style.Brush)
              Case 4
                ' The previous state is pushed before any attribute is read, so the end tag
                ' restores exactly what applied before this tag.
                states.Push(New FontState(fontName, fontSize, fontColor))

                fontName = startTag.GetAttribute("face", fontName)
                ' When both attributes are present, name overrides face.
                fontName = startTag.GetAttribute("name", fontName)

                ' Empty names and the Symbol and System faces fall back to Arial.
                If fontName = "" OrElse fontName = "Symbol" OrElse fontName = "System" Then
                  fontName = "Arial"
                End If

                ' A size that fails to parse is ignored and leaves the previous size in place.
                ' With a base of 3, "+2" gives 5 (18 points), "-1" gives 2 (10 points), and "9" is
                ' clamped by GetFont to 7 (36 points). A lone "+" or "-" changes nothing.
                Try
                  Dim sSize As String = startTag.GetAttribute("size", String.Empty)

                  If String.IsNullOrEmpty(sSize) = False Then
                    Select Case sSize(0)
                      Case "+"C
                        If sSize.Length > 1 Then
                          sSize = sSize.Substring(1, sSize.Length - 1)
                          fontSize = Me._baseFontSize + System.Convert.ToInt32(sSize)
                        End If
                      Case "-"C
                        If sSize.Length > 1 Then
                          sSize = sSize.Substring(1, sSize.Length - 1)
                          fontSize = Me._baseFontSize - System.Convert.ToInt32(sSize)
                        End If
                      Case Else
                        fontSize = System.Convert.ToInt32(sSize)
                    End Select
                  End If
                Catch
                End Try

                ' If the color attribute is missing, the current color is used as the fallback.
                fontColor = startTag.GetAttribute("color", fontColor)
                style = Me.GetStyle(Me.GetFont(fontName, fontSize, fontStyle), Me.GetBrush(fontColor))
              Case 5
                ' The hyperlink is attached to all following content until the closing a tag or a
                ' p or div tag clears it.
                hyperlink = New Hyperlink(startTag.GetAttribute("href", String.Empty))
              Case 6
                If text Is Nothing Then
                  text = container.AddText()
                  pattern.Apply(text)
                End If

                ' A line break adds a newline character to the current block instead of starting a
                ' new block.
                text.AddContent(Chr(10), style, hyperlink)

                space = True
              Case 7, 8
                ' Closing the current block makes the next content start a new text block. The
                ' flags pushed here are popped by the matching end tag.
                styles.Push(fontStyle)

                hyperlink = Nothing

                text = Nothing
                space = True
              Case 9
                Dim image As Global.Infragistics.Documents.Reports.Graphics.Image, imageWidth, imageHeight As Single, alignment As ImageAlignment

                ' If loading or sizing the image fails, the image is skipped silently and the
                ' surrounding state is left as it was.
                Try
                  Dim src As String = startTag.GetAttribute("src", String.Empty)
                  image = New Global.Infragistics.Documents.Reports.Graphics.Image(src)
                  ' The width and height attributes are read as pixels and converted to points.
                  ' When they are missing, the image's own dimensions are used.
                  imageWidth = Converter.PixelsToPoints(startTag.GetAttribute("width", image.Width))
                  imageHeight = Converter.PixelsToPoints(startTag.GetAttribute("height", image.Height))
                  alignment = ImageAlignment.Baseline

                  Dim imgAlignemnt As String
                  ' A missing align attribute defaults to bottom, which maps to Baseline.
                  ' Unrecognized values also keep Baseline.
                  imgAlignemnt = startTag.GetAttribute("align", "bottom")

                  Select Case imgAlignemnt
                    Case "top"
                      alignment = ImageAlignment.Top
                    Case "middle"
                      alignment = ImageAlignment.Center
                    Case "bottom"
                      alignment = ImageAlignment.Baseline
                    Case "left"
                      alignment = ImageAlignment.Left
                    Case "right"
                      alignment = ImageAlignment.Right
                  End Select

                  image.Preferences.Compressor = ImageCompressors.JPEG

                  If text Is Nothing Then
                    text = container.AddText()
                    pattern.Apply(text)
                  End If

                  text.AddContent(image, New Global.Infragistics.Documents.Reports.Graphics.Size(imageWidth, imageHeight), alignment, hyperlink)

                  ' Clearing space lets the next whitespace token add a separating space after the
                  ' image.
                  space = False
                Catch
                End Try
              Case 10
                ' Each list start tag replaces the current list. List item tags add items to it,
                ' with red Arial bullets.
                list = container.AddList()
                list.Margins.All = 5

                list.Bullets.Style = New Style(Global.Infragistics.Documents.Reports.Graphics.Fonts.Arial, Global.Infragistics.Documents.Reports.Graphics.Brushes.Red)

                list.Bullets.Type = BulletType.Disc

                text = Nothing
                space = True
              Case 11
                list = container.AddList()
                list.Margins.All = 5

                list.Bullets.Style = New Style(Global.Infragistics.Documents.Reports.Graphics.Fonts.Arial, Global.Infragistics.Documents.Reports.Graphics.Brushes.Red)

                list.Bullets.Type = BulletType.Decimal
                ' The decimal bullets are formatted as "1.", "2." and so on.
                list.Bullets.Template = "{0}."

                text = Nothing
                space = True
              Case 12
                ' A list item outside any open list is ignored.
                If list Is Nothing Then
                  Continue While
                End If

                ' Each item gets its own text block, and content goes into it until another
                ' block-level tag appears.
                text = list.AddItem().AddText()
                pattern.Apply(text)
                space = True
            End Select
          Case ElementType.EndTag
            Dim endTag As EndTag = element

            Dim tagName As String = endTag.Name.ToLower()

            If _symbols.ContainsKey(tagName) = False Then
              Continue While
            End If

            Dim index As Integer = _symbols(tagName)

            Select Case index
              Case 1
                ' Only this flag is cleared, so any other flags stay active.
                fontStyle = fontStyle And Not Global.Infragistics.Documents.Reports.Graphics.FontStyle.Bold
                style = Me.GetStyle(Me.GetFont(fontName, fontSize, fontStyle), style.Brush)
              Case 2
                fontStyle = fontStyle And Not Global.Infragistics.Documents.Reports.Graphics.FontStyle.Italic
                style = Me.GetStyle(Me.GetFont(fontName, fontSize, fontStyle), style.Brush)
              Case 3
                fontStyle = fontStyle And Not Global.Infragistics.Documents.Reports.Graphics.FontStyle.Underline
                style = Me.GetStyle(Me.GetFont(fontName, fontSize, fontStyle), style.Brush)
              Case 4
                ' An end font tag with no matching start tag is ignored.
                If states.Count <= 0 Then
                  Continue While
                End If

                Dim state As FontState = states.Pop()

                fontName = state.Name
                fontSize = state.Size
                fontColor = state.Color

                ' Name, size and color are restored, but the current style flags are kept as they
                ' are.
                style = Me.GetStyle(Me.GetFont(fontName, fontSize, fontStyle), Me.GetBrush(fontColor))
              Case 5
                hyperlink = Nothing
              Case 6
                ' do nothing
              Case 7, 8
                If styles.Count > 0 Then
                  ' Restores the flags saved at the matching start tag. If the stack is empty, all
                  ' flags are cleared.
                  fontStyle = styles.Pop()
                Else
                  fontStyle = Nothing
                End If

                hyperlink = Nothing

                text = Nothing
                space = True
              Case 9
                ' do nothing
              Case 10, 11
                ' Lists do not nest: closing any list drops the current one, so later list items
                ' are ignored until a new list starts.
                list = Nothing

                text = Nothing
                space = True
            End Select
          Case ElementType.Content
            Dim content As Content = element

            Dim value As String = content.Text

            If String.IsNullOrEmpty(value) Then
              Continue While
            End If

            If text Is Nothing Then
              text = container.AddText()
              pattern.Apply(text)
            End If

            text.AddContent(value, style, hyperlink)

            space = False
          ' Entities are dropped and not rendered.
          Case ElementType.Entity
            Continue While
          Case ElementType.Whitespace
            ' Leading and repeated whitespace is suppressed, as described where space is declared.
            If space = True Then
              Continue While
            End If

            If text Is Nothing Then
              text = container.AddText()
              pattern.Apply(text)
            End If

            text.AddContent(" "C, style, hyperlink)

            space = True
          Case ElementType.Unknown
            Continue While
        End Select
      End While
    End Sub

    ''' <summary>
    ''' Returns the cached Style for this font and brush pair, creating and storing it the first
    ''' time the pair is seen.
    ''' </summary>
    Private Function GetStyle(ByVal font As Global.Infragistics.Documents.Reports.Graphics.Font, ByVal brush As Global.Infragistics.Documents.Reports.Graphics.Brush) As Style
      Dim key = New ShortStyleHashKey(font, brush)
      Dim style As Style

      If _styleHash.ContainsKey(key) Then
        style = _styleHash(key)
      Else
        style = New Style(font, brush)

        _styleHash.Add(key, style)
      End If

      Return style
    End Function

    ''' <summary>
    ''' Returns one SolidColorBrush per distinct color, creating it on first use.
    ''' </summary>
    Private Function GetBrush(ByVal color As Global.Infragistics.Documents.Reports.Graphics.Color) As Global.Infragistics.Documents.Reports.Graphics.Brush
      Dim brush As Global.Infragistics.Documents.Reports.Graphics.Brush

      If _brushHash.ContainsKey(color) Then
        brush = _brushHash(color)
      Else
        brush = New Global.Infragistics.Documents.Reports.Graphics.SolidColorBrush(color)
        _brushHash.Add(color, brush)
      End If

      Return brush
    End Function

    ''' <summary>
    ''' Treats size as an HTML size index. It clamps the index to 0 to 7, truncates it, and maps it
    ''' through _fontSizes, so 5.9 becomes 5, which is 18 points. The result is cached by name,
    ''' point size and style.
    ''' </summary>
    Private Function GetFont(ByVal name As String, ByVal size As Single, ByVal style As FontStyle) As Global.Infragistics.Documents.Reports.Graphics.Font
      If size < 0 Then
        size = 0
      End If

      If size > 7 Then
        size = 7
      End If

      size = _fontSizes(CInt(Fix(size)))

      Dim key As New FontHashKey(name, size, style)
      Dim font As Global.Infragistics.Documents.Reports.Graphics.Font

      If _fontHash.ContainsKey(key) Then
        font = _fontHash(key)
      Else
        font = New Global.Infragistics.Documents.Reports.Graphics.Font(name, size, style)
        _fontHash.Add(key, font)
      End If

      Return font
    End Function

    ''' <summary>
    ''' These caches belong to the instance, so a second Load on the same instance reuses the
    ''' objects built during the first one.
    ''' </summary>
    Private _brushHash As Dictionary(Of Global.Infragistics.Documents.Reports.Graphics.Color, Global.Infragistics.Documents.Reports.Graphics.Brush) = New Dictionary(Of Global.Infragistics.Documents.Reports.Graphics.Color, Global.Infragistics.Documents.Reports.Graphics.Brush)(25)
    Private _fontHash As Dictionary(Of Global.Infragistics.Documents.Reports.Graphics.FontHashKey, Global.Infragistics.Documents.Reports.Graphics.Font) = New Dictionary(Of Global.Infragistics.Documents.Reports.Graphics.FontHashKey, Global.Infragistics.Documents.Reports.Graphics.Font)(25)
    Private _styleHash As Dictionary(Of ShortStyleHashKey, Style) = New Dictionary(Of ShortStyleHashKey, Style)(25)

    ''' <summary>
    ''' Relative sizes such as "+1" are offset from this index.
    ''' </summary>
    Private _baseFontSize As Integer = 3

  End Class

End Namespace
