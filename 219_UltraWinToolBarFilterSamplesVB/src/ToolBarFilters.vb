Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' Draws the separators between tool groups on the toolbars in one colour, and keeps the screen
''' rectangle of each separator it drew so that the sample can point at them.
''' </summary>
Public Class ToolSeparatorDrawFilter
    Implements IUIElementDrawFilter

    Private ReadOnly separatorColor As Color
    Private ReadOnly rectangles As New List(Of Rectangle)

    Public Sub New(ByVal separatorColor As Color)
        Me.separatorColor = separatorColor
    End Sub

    ''' <summary>The screen rectangles of the separators drawn so far.</summary>
    Public ReadOnly Property ToolSeparatorRectangles() As List(Of Rectangle)
        Get
            Return Me.rectangles
        End Get
    End Property

    Public Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase Implements IUIElementDrawFilter.GetPhasesToFilter
        If TypeOf drawParams.Element Is ToolbarSeparatorUIElement Then
            Return DrawPhase.BeforeDrawElement
        End If
        Return DrawPhase.None
    End Function

    Public Function DrawElement(ByVal drawPhase As DrawPhase, ByRef drawParams As UIElementDrawParams) As Boolean Implements IUIElementDrawFilter.DrawElement
        Dim rect As Rectangle = drawParams.Element.Rect
        Using brush As New SolidBrush(Me.separatorColor)
            drawParams.Graphics.FillRectangle(brush, rect)
        End Using
        If drawParams.Element.Control IsNot Nothing Then
            Dim screenRect As Rectangle = drawParams.Element.Control.RectangleToScreen(rect)
            If Not Me.rectangles.Contains(screenRect) Then
                Me.rectangles.Add(screenRect)
            End If
        End If
        Return True
    End Function

End Class

''' <summary>
''' Draws a logo at the right end of the main menu bar, and keeps where it drew it on the screen.
''' </summary>
Public Class LogoDrawFilter
    Implements IUIElementDrawFilter

    Private ReadOnly logo As Image
    Private logoRect As Rectangle = Rectangle.Empty

    Public Sub New(ByVal logo As Image)
        Me.logo = logo
    End Sub

    ''' <summary>Where the logo was drawn last, in screen coordinates (empty until it is drawn).</summary>
    Public ReadOnly Property LogoScreenRectangle() As Rectangle
        Get
            Return Me.logoRect
        End Get
    End Property

    Public Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase Implements IUIElementDrawFilter.GetPhasesToFilter
        Dim toolbar As UltraToolbar = TryCast(drawParams.Element.GetContext(GetType(UltraToolbar)), UltraToolbar)
        If TypeOf drawParams.Element Is ToolbarUIElement AndAlso toolbar IsNot Nothing AndAlso toolbar.IsMainMenuBar Then
            Return DrawPhase.AfterDrawElement
        End If
        Return DrawPhase.None
    End Function

    Public Function DrawElement(ByVal drawPhase As DrawPhase, ByRef drawParams As UIElementDrawParams) As Boolean Implements IUIElementDrawFilter.DrawElement
        Dim bar As Rectangle = drawParams.Element.Rect
        ' The logo keeps its proportions at the bar's height, against the bar's right edge.
        Dim height As Integer = bar.Height - 2
        Dim width As Integer = CInt(Me.logo.Width * height / Math.Max(1, Me.logo.Height))
        Dim rect As New Rectangle(bar.Right - width - 2, bar.Top + 1, width, height)
        drawParams.Graphics.DrawImage(Me.logo, rect)
        If drawParams.Element.Control IsNot Nothing Then
            Me.logoRect = drawParams.Element.Control.RectangleToScreen(rect)
        End If
        Return False
    End Function

End Class

''' <summary>
''' Lets the tools of a docked toolbar wrap onto further rows when the toolbar is narrower than its
''' tools, instead of hiding the tools that do not fit.
''' </summary>
Public Class WrapToolbarButtonsCreationFilter
    Implements IUIElementCreationFilter

    Public Function BeforeCreateChildElements(ByVal parent As UIElement) As Boolean Implements IUIElementCreationFilter.BeforeCreateChildElements
        Return False
    End Function

    Public Sub AfterCreateChildElements(ByVal parent As UIElement) Implements IUIElementCreationFilter.AfterCreateChildElements
        If Not TypeOf parent Is ToolbarUIElement Then Return

        Dim area As Rectangle = parent.RectInsideBorders
        Dim x As Integer = area.Left
        Dim y As Integer = area.Top
        Dim rowHeight As Integer = 0
        For Each child As UIElement In parent.ChildElements
            Dim rect As Rectangle = child.Rect
            ' A tool that would pass the right edge starts the next row.
            If x > area.Left AndAlso x + rect.Width > area.Right Then
                x = area.Left
                y += rowHeight
                rowHeight = 0
            End If
            child.Rect = New Rectangle(x, y, rect.Width, rect.Height)
            x += rect.Width
            rowHeight = Math.Max(rowHeight, rect.Height)
        Next
    End Sub

End Class

''' <summary>
''' Reports the client area of each popup menu that drops down through its PopupMenuDisplay event.
''' </summary>
Public Class PopupMenuCreationFilter
    Implements IUIElementCreationFilter

    Public Delegate Sub PopupMenuDisplayCallBack(ByVal sender As Object, ByVal e As PopupMenuEventArgs)

    Public Event PopupMenuDisplay As PopupMenuDisplayCallBack

    Private ReadOnly owner As Form

    Public Sub New(ByVal owner As Form)
        Me.owner = owner
    End Sub

    Public Function BeforeCreateChildElements(ByVal parent As UIElement) As Boolean Implements IUIElementCreationFilter.BeforeCreateChildElements
        Return False
    End Function

    Public Sub AfterCreateChildElements(ByVal parent As UIElement) Implements IUIElementCreationFilter.AfterCreateChildElements
        If TypeOf parent Is PopupMenuClientAreaUIElement Then
            RaiseEvent PopupMenuDisplay(Me, New PopupMenuEventArgs(parent.Rect))
        End If
    End Sub

End Class

''' <summary>The client area of a popup menu that dropped down.</summary>
Public Class PopupMenuEventArgs
    Inherits EventArgs

    Private ReadOnly rect As Rectangle

    Public Sub New(ByVal clientAreaRect As Rectangle)
        Me.rect = clientAreaRect
    End Sub

    Public ReadOnly Property ClientAreaRect() As Rectangle
        Get
            Return Me.rect
        End Get
    End Property

End Class
