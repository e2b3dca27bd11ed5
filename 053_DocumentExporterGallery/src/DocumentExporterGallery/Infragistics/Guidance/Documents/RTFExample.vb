' Converts an RTF stream into report text through a callback-driven Reader. Load passes the stream
' and this instance to the Reader, whose ICallback calls deliver characters, images and keywords.
' Characters and images are appended to a current text block, which is created when needed. Three
' keyword symbols close that block so the next content starts a new one. Before content is added,
' CheckState reads the reader's changed flags and reapplies paragraph alignment and indents and
' the character style. Fonts, brushes and styles are cached using the reader's font and color
' table indexes.
Imports System.IO

Imports Infragistics.Documents.Reports.Report
Imports Infragistics.Documents.Reports.Report.Text
Imports Infragistics.Documents.Reports.RTF
Imports Infragistics.Documents.Reports.Utils

Namespace DocumentExporterGallery.Infragistics.Guidance.Documents
  ''' <summary>
  ''' Loads HTML or RTF file into the IContainer.
  ''' </summary>
  Public Class RTFExample
    Implements ICallback

#Region " Constructors "

    ''' <summary>
    ''' The first text pattern uses a margin of 5. Patterns created later by OnKeyword use a margin
    ''' of 0.
    ''' </summary>
    Public Sub New()
      _textPattern = New TextPattern()
      _textPattern.Margins.All = 5
      _textPattern.Interval = 2
    End Sub

#End Region ' Constructors

#Region " Methods "

    ''' <summary>
    ''' Loads RTF file.
    ''' </summary>
    Public Sub Load(ByVal container As IContainer, ByVal stream As FileStream)
      ' The container is stored before reading starts, because the callbacks add text blocks to
      ' it.
      _container = container
      _reader = New Reader(stream, Me)
      _reader.Read()
    End Sub

#End Region ' Methods

#Region " ICallback Members "

    Sub OnStart() Implements ICallback.OnStart
    End Sub
    Sub OnEnd() Implements ICallback.OnEnd
    End Sub
    Sub OnInfo(ByVal info As Info) Implements ICallback.OnInfo
    End Sub
    Sub OnKeyword(ByVal keyword As Keyword) Implements ICallback.OnKeyword
      ' When one of these three keyword symbols arrives while a block is open, the block is
      ' closed. The pattern is also replaced, which drops any tab stops added so far. When no
      ' block is open, nothing happens.
      If keyword.Symbol = 71 OrElse _
      keyword.Symbol = 83 OrElse _
      keyword.Symbol = 62 Then
        If _text IsNot Nothing Then
          _text = Nothing
          _textPattern = New TextPattern()
          _textPattern.Margins.All = 0
          _textPattern.Interval = 2
          Return
        End If
      ElseIf keyword.Symbol = 103 Then
        ' The tab position arrives in twips and is converted to points, so 1440 becomes 72. Tabs
        ' build up on the current pattern and apply to blocks created afterwards.
        Dim vk As ValueKeyword = DirectCast(keyword, ValueKeyword)
        _textPattern.Tabs.AddTab(CSng(vk.Value / TwipsPerPoint))
      End If

    End Sub
    Sub OnChar(ByVal ch As Char) Implements ICallback.OnChar
      If _text Is Nothing Then
        _text = _container.AddText()
        ' A new block receives the pattern and then the reader's current paragraph formatting.
        _textPattern.Apply(_text)
        UpdateParagraph()
      End If

      ' Syncing the state before adding the character keeps _style current with the reader's
      ' character formatting.
      CheckState()

      _text.AddContent(ch, _style)
    End Sub
    Sub OnImage(ByVal image As Global.Infragistics.Documents.Reports.Graphics.Image, ByVal width As Integer, ByVal height As Integer) Implements ICallback.OnImage
      ' The state is synced before a block is created. If a paragraph change clears its flag here,
      ' UpdateParagraph still runs when the block is created below.
      CheckState()

      image.Preferences.Compressor = Global.Infragistics.Documents.Reports.Graphics.ImageCompressors.JPEG

      If _text Is Nothing Then
        _text = _container.AddText()
        _textPattern.Apply(_text)
        UpdateParagraph()
      End If

      ' The image dimensions arrive in twips and are converted to points for the placed size.
      _text.AddContent(image, New Global.Infragistics.Documents.Reports.Graphics.Size(Converter.TwipsToPoints(width), Converter.TwipsToPoints(height)))
    End Sub

#End Region ' ICallback Members

#Region " Private Methods "

    ''' <summary>
    ''' When the reader's overall flag is set, every level is refreshed. Otherwise only the levels
    ''' whose own flags are set are refreshed. Each update clears its own flag.
    ''' </summary>
    Private Sub CheckState()
      If _reader.State.Changed = True Then
        UpdateDocument()
        UpdateSection()
        UpdateParagraph()
        UpdateCharacter()

        _reader.State.Changed = False
      Else
        If _reader.State.Document.Changed Then
          UpdateDocument()
        End If

        If _reader.State.Section.Changed Then
          UpdateSection()
        End If

        If _reader.State.Paragraph.Changed Then
          UpdateParagraph()
        End If

        If _reader.State.Character.Changed Then
          UpdateCharacter()
        End If
      End If
    End Sub

    ''' <summary>
    ''' The document and section levels are only acknowledged here. Nothing from them is applied to
    ''' the output.
    ''' </summary>
    Private Sub UpdateDocument()
      _reader.State.Document.Changed = False
    End Sub

    Private Sub UpdateSection()
      _reader.State.Section.Changed = False
    End Sub

    ''' <summary>
    ''' Copies the alignment and indents to the current block, with any unlisted alignment staying
    ''' Left. The changed flag is cleared even when no block exists, so a block created later gets
    ''' this formatting from the explicit call made at creation.
    ''' </summary>
    Private Sub UpdateParagraph()
      Dim paragraph As Paragraph = _reader.State.Paragraph

      If _text IsNot Nothing Then
        _text.Alignment = TextAlignment.Left

        Select Case paragraph.Alignment
          Case ParagraphAlignment.Left
            _text.Alignment = TextAlignment.Left
          Case ParagraphAlignment.Right
            _text.Alignment = TextAlignment.Right
          Case ParagraphAlignment.Center
            _text.Alignment = TextAlignment.Center
          Case ParagraphAlignment.Justify, ParagraphAlignment.Distributed
            _text.Alignment = TextAlignment.Justify
        End Select

        ' Indents are converted from twips to points and then clamped at zero, so a negative
        ' first-line indent (a hanging indent) is rendered as 0.
        _text.Indents.First = Converter.TwipsToPoints(paragraph.FirstIndent)

        _text.Indents.Left = Converter.TwipsToPoints(paragraph.LeftIndent)

        _text.Indents.Right = Converter.TwipsToPoints(paragraph.RightIndent)

        If _text.Indents.First < 0 Then
          _text.Indents.First = 0
        End If

        If _text.Indents.Left < 0 Then
          _text.Indents.Left = 0
        End If

        If _text.Indents.Right < 0 Then
          _text.Indents.Right = 0
        End If
      End If

      paragraph.Changed = False
    End Sub

    ''' <summary>
    ''' Rebuilds _style from the reader's character flags, font index, size and color index.
    ''' </summary>
    Private Sub UpdateCharacter()
      Dim character As Character = _reader.State.Character

      Dim fontStyle As Global.Infragistics.Documents.Reports.Graphics.FontStyle = Nothing

      If character.Bold = True Then
        fontStyle = fontStyle Or Global.Infragistics.Documents.Reports.Graphics.FontStyle.Bold
      End If

      If character.Italic = True Then
        fontStyle = fontStyle Or Global.Infragistics.Documents.Reports.Graphics.FontStyle.Italic
      End If

      If character.Underline = True Then
        fontStyle = fontStyle Or Global.Infragistics.Documents.Reports.Graphics.FontStyle.Underline
      End If

      If character.Strikeout = True Then
        fontStyle = fontStyle Or Global.Infragistics.Documents.Reports.Graphics.FontStyle.Strikeout
      End If

      ' The size is halved to convert it to points, so a value of 24 gives 12 points.
      _style = GetStyle(GetFont(character.FontIndex, character.FontSize / 2, fontStyle), GetBrush(character.ColorIndex))

      character.Changed = False
    End Sub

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
    ''' An index of -1 means the reader's default color. An index missing from the color table falls
    ''' back to black, and that fallback is not cached.
    ''' </summary>
    Private Function GetBrush(ByVal index As Integer) As Global.Infragistics.Documents.Reports.Graphics.Brush
      If index = -1 Then
        index = _reader.DefaultColorIndex
      End If

      Dim brush As Global.Infragistics.Documents.Reports.Graphics.Brush

      If _brushHash.ContainsKey(index) = True Then
        brush = _brushHash(index)
      Else
        If _reader.Colors.ContainsKey(index) = True Then
          Dim color As Global.Infragistics.Documents.Reports.RTF.Color = _reader.Colors(index)

          brush = New Global.Infragistics.Documents.Reports.Graphics.SolidColorBrush(New Global.Infragistics.Documents.Reports.Graphics.Color(color.R, color.G, color.B))

          _brushHash.Add(index, brush)
        Else
          brush = Global.Infragistics.Documents.Reports.Graphics.Brushes.Black
        End If
      End If

      Return brush
    End Function

    ''' <summary>
    ''' An index of -1 means the reader's default font. A missing font name, or the Symbol or System
    ''' face, falls back to Arial. A size of zero or less becomes 12 points.
    ''' </summary>
    Private Function GetFont(ByVal index As Integer, ByVal size As Single, ByVal style As Global.Infragistics.Documents.Reports.Graphics.FontStyle) As Global.Infragistics.Documents.Reports.Graphics.Font
      If index = -1 Then
        index = _reader.DefaultFontIndex
      End If

      Dim font As Global.Infragistics.Documents.Reports.Graphics.Font

      Dim fontName As String = Nothing
      If _reader.Fonts.ContainsKey(index) Then
        fontName = _reader.Fonts(index).Name
      End If

      If String.IsNullOrEmpty(fontName) OrElse fontName.Equals("Symbol") OrElse fontName.Equals("System") Then
        fontName = "Arial"
      End If

      If size <= 0 Then
        size = 12
      End If

      Dim key As New Global.Infragistics.Documents.Reports.Graphics.FontHashKey(fontName, size, style)
      If _fontHash.ContainsKey(key) Then
        font = _fontHash(key)
      Else
        font = New Global.Infragistics.Documents.Reports.Graphics.Font(fontName, size, style)
        _fontHash.Add(key, font)
      End If

      Return font
    End Function

#End Region ' Private Methods

#Region " Private Members "

    Private _reader As Reader
    Private _container As IContainer
    Private _text As IText
    Private _textPattern As TextPattern
    Private _style As Style

    ''' <summary>
    ''' Brushes are cached by the color table index, not by color, so two indexes with the same
    ''' color get separate brushes.
    ''' </summary>
    Private _brushHash As New Dictionary(Of Integer, Global.Infragistics.Documents.Reports.Graphics.Brush)(25)
    Private _fontHash As New Dictionary(Of Global.Infragistics.Documents.Reports.Graphics.FontHashKey, Global.Infragistics.Documents.Reports.Graphics.Font)(25)
    Private _styleHash As New Dictionary(Of ShortStyleHashKey, Style)(25)

    ''' <summary>
    ''' Twenty twips make one point.
    ''' </summary>
    Private Const TwipsPerPoint As Integer = 20

#End Region ' Private Members

  End Class

End Namespace
