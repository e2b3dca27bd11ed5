Imports System.ComponentModel

''' <summary>
''' Maintains state information for the <see cref="VisualState"/> glyphs of one check state.
''' </summary>
''' <remarks>
''' Provides convenience properties listing each state available and caches the state information maintained
''' in its associated <see cref="GlyphAppearance"/> objects.
''' 
''' The property change handler is passed on to each <see cref="GlyphAppearance"/> so that the owner is
''' informed when the data changes and the glyph information can be refreshed appropriately.
''' </remarks>
<TypeConverter(GetType(System.ComponentModel.ExpandableObjectConverter))> _
<LocalDescription("Glyph_Appearance_Properties")> _
Public Class GlyphAppearances
    Public Sub New(checkState As CheckState, propChangeHandler As EventHandler)
        _checkState = checkState
        _propChangeHandler = propChangeHandler
        ' A VB array bound of 5 gives six slots, 0 to 5, indexed by CInt(VisualState). A state
        ' whose value is above 5 throws IndexOutOfRangeException.
        _appearances = New GlyphAppearance(5) {}
    End Sub

    #Region "Expandable Appearance Properties"

    ''' <summary>
    ''' Each state property creates its appearance on first read, so expanding it in the property
    ''' grid creates the entry.
    ''' </summary>
    <LocalDescription("Glyph_NormalAppearance")> _
    Public ReadOnly Property NormalAppearance() As GlyphAppearance
        Get
            Return Me.GetAppearance(VisualState.Normal)
        End Get
    End Property

    <LocalDescription("Glyph_DisabledAppearance")> _
    Public ReadOnly Property DisabledAppearance() As GlyphAppearance
        Get
            Return Me.GetAppearance(VisualState.Disabled)
        End Get
    End Property

    <LocalDescription("Glyph_PressedAppearance")> _
    Public ReadOnly Property PressedAppearance() As GlyphAppearance
        Get
            Return Me.GetAppearance(VisualState.Pressed)
        End Get
    End Property

    <LocalDescription("Glyph_MouseOverAppearance")> _
    Public ReadOnly Property MouseOverAppearance() As GlyphAppearance
        Get
            Return Me.GetAppearance(VisualState.MouseOver)
        End Get
    End Property

    <LocalDescription("Glyph_PressedAndOverAppearance")> _
    Public ReadOnly Property PressedAndOverAppearance() As GlyphAppearance
        Get
            Return Me.GetAppearance(VisualState.PressedAndOver)
        End Get
    End Property

    #End Region ' Expandable Appearance Properties

    #Region "Public Interface"

    ''' <summary>
    ''' Created lazily on first request, then the same instance is returned. Every instance shares
    ''' the owner's change handler.
    ''' </summary>
    Public Function GetAppearance(state As VisualState) As GlyphAppearance
        If _appearances(CInt(state)) Is Nothing Then
            _appearances(CInt(state)) = New GlyphAppearance(state, _propChangeHandler)
        End If

        Return _appearances(CInt(state))
    End Function

    ''' <summary>
    ''' An empty string makes the property grid show a blank value instead of the type name beside
    ''' the expandable node.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return String.Empty
    End Function

    #End Region ' Public Interface

    #Region "Members"

    Private _checkState As CheckState = CheckState.Unchecked
    Private _appearances As GlyphAppearance()

    Private _propChangeHandler As EventHandler

    #End Region ' Members
End Class
