Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree

''' <summary>
''' Draws the text of a tree node in several colours: the text is cut at each separator and the
''' parts take the colours in turn (the first part the first colour, and so on, starting over when
''' the colours run out). The separators themselves are drawn in the colour of the part before.
''' </summary>
Public Class CustomColorNodeTextDrawFilter
    Implements IUIElementDrawFilter

    Private ReadOnly separators As Char()
    Private ReadOnly colors As Color()

    Public Sub New(ByVal separators As Char(), ByVal colors As Color())
        If colors Is Nothing OrElse colors.Length = 0 Then
            Throw New ArgumentException("At least one colour is needed.", "colors")
        End If
        Me.separators = separators
        Me.colors = colors
    End Sub

    ''' <summary>The parts of the text with the colour each is drawn in.</summary>
    Public Function GetColoredParts(ByVal text As String) As List(Of KeyValuePair(Of String, Color))
        Dim parts As New List(Of KeyValuePair(Of String, Color))
        Dim start As Integer = 0
        Dim index As Integer = 0
        While start < text.Length
            Dim cut As Integer = text.IndexOfAny(separators, start)
            Dim [end] As Integer = If(cut < 0, text.Length, cut + 1)
            parts.Add(New KeyValuePair(Of String, Color)(text.Substring(start, [end] - start), colors(index Mod colors.Length)))
            index += 1
            start = [end]
        End While
        Return parts
    End Function

    Public Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase Implements IUIElementDrawFilter.GetPhasesToFilter
        ' Only the text of nodes is drawn by the filter.
        If TypeOf drawParams.Element Is TextUIElement AndAlso TypeOf drawParams.Element.GetContext(GetType(UltraTreeNode), True) Is UltraTreeNode Then
            Return DrawPhase.BeforeDrawForeground
        End If
        Return DrawPhase.None
    End Function

    Public Function DrawElement(ByVal drawPhase As DrawPhase, ByRef drawParams As UIElementDrawParams) As Boolean Implements IUIElementDrawFilter.DrawElement
        Dim element As TextUIElement = DirectCast(drawParams.Element, TextUIElement)
        Dim x As Integer = drawParams.ElementDrawingRect.Left
        Dim font As Font = If(element.Control IsNot Nothing, element.Control.Font, SystemFonts.DefaultFont)
        ' Measured with the separator's trailing space, so the next part starts after it.
        Dim format As New StringFormat(StringFormat.GenericTypographic)
        format.FormatFlags = format.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
        For Each part In GetColoredParts(element.Text)
            Using brush As New SolidBrush(part.Value)
                drawParams.Graphics.DrawString(part.Key, font, brush, x, drawParams.ElementDrawingRect.Top + 1, format)
            End Using
            x += CInt(Math.Ceiling(drawParams.Graphics.MeasureString(part.Key, font, PointF.Empty, format).Width))
        Next
        Return True
    End Function

End Class

''' <summary>
''' Leaves out the focus rectangle of the active node.
''' </summary>
Public Class RemoveFocusRectangleDrawFilter
    Implements IUIElementDrawFilter

    Public Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase Implements IUIElementDrawFilter.GetPhasesToFilter
        Return DrawPhase.BeforeDrawFocus
    End Function

    Public Function DrawElement(ByVal drawPhase As DrawPhase, ByRef drawParams As UIElementDrawParams) As Boolean Implements IUIElementDrawFilter.DrawElement
        ' True tells the tree the focus is drawn, so it draws none.
        Return True
    End Function

End Class

''' <summary>
''' Takes the vertical scroll bar out of the tree: once an element has made its child elements,
''' any vertical scroll bar among them is removed.
''' </summary>
Public Class NoVerticalScrollbarCreationFilter
    Implements IUIElementCreationFilter

    Public Function BeforeCreateChildElements(ByVal parent As UIElement) As Boolean Implements IUIElementCreationFilter.BeforeCreateChildElements
        Return False
    End Function

    Public Sub AfterCreateChildElements(ByVal parent As UIElement) Implements IUIElementCreationFilter.AfterCreateChildElements
        For Each child In parent.ChildElements.ToList()
            Dim scrollBar = TryCast(child, Infragistics.Win.UltraWinScrollBar.ScrollBarUIElement)
            If scrollBar IsNot Nothing AndAlso scrollBar.Orientation = Orientation.Vertical Then
                parent.ChildElements.Remove(child)
            End If
        Next
    End Sub

End Class

''' <summary>
''' Indents child nodes by a few pixels a level instead of the tree's indent: once a node's
''' elements are made, they move left by the indent they lose.
''' </summary>
Public Class SmallIndentCreationFilter
    Implements IUIElementCreationFilter

    ''' <summary>The pixels a level indents by.</summary>
    Public Const SmallIndent As Integer = 4

    Public Function BeforeCreateChildElements(ByVal parent As UIElement) As Boolean Implements IUIElementCreationFilter.BeforeCreateChildElements
        Return False
    End Function

    Public Sub AfterCreateChildElements(ByVal parent As UIElement) Implements IUIElementCreationFilter.AfterCreateChildElements
        Dim node = TryCast(parent.GetContext(GetType(UltraTreeNode), False), UltraTreeNode)
        Dim tree = TryCast(parent.Control, UltraTree)
        If node Is Nothing OrElse tree Is Nothing OrElse node.Level = 0 Then
            Return
        End If
        Dim shift As Integer = node.Level * Math.Max(0, tree.Indent - SmallIndent)
        For Each child As UIElement In parent.ChildElements
            Dim rect As Rectangle = child.Rect
            rect.Offset(-shift, 0)
            child.Rect = rect
        Next
    End Sub

End Class
