' Holds the per-visual-state colour settings for one check state and forwards every colour edit to
' a shared change handler. GlyphAppearances keeps up to five GlyphAppearance objects, each created
' on demand and stored at the index given by its VisualState value. Each GlyphAppearance calls the
' handler passed down from its owner whenever one of its colours is set. Unset colours stay
' Color.Empty, which the glyph drawing code treats as a request to use a fallback state or a
' derived colour.
Imports System
Imports System.Drawing
Imports Infragistics.Win
Imports System.ComponentModel

Namespace Infragistics.Samples

    <TypeConverter(GetType(ExpandableObjectConverter)), _
     LocalDescription("Glyph_Appearance_Properties")> _
    Public Class GlyphAppearances
        ''' <summary>
        ''' Matches the five VisualState members, Normal through PressedAndOver, whose values 0 to 4
        ''' index the array below.
        ''' </summary>
        Private Const appearanceCount As Integer = 5

        Public Sub New(ByVal checkState As CheckState, ByVal propChangeHandler As EventHandler)
            _checkState = checkState
            ' The handler is passed to every GlyphAppearance created later and must not be
            ' Nothing, because the colour setters invoke it directly.
            _propChangeHandler = propChangeHandler
        End Sub

        Private ReadOnly _propChangeHandler As EventHandler
        Private _checkState As CheckState = CheckState.Unchecked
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

        Private ReadOnly _appearances_o(0 To GlyphAppearances.appearanceCount - 1) As GlyphAppearance
        ''' <summary>
        ''' Converts the state to its integer value, for example PressedAndOver to 4, and creates
        ''' the entry on first request; a value outside 0 to 4 throws IndexOutOfRangeException.
        ''' Reading any of the five properties above therefore also allocates that appearance.
        ''' </summary>
        Public Function GetAppearance(ByVal state As VisualState) As GlyphAppearance
            Dim index As Integer = CType(state, Integer)
            If _appearances_o(index) Is Nothing Then
                _appearances_o(index) = New GlyphAppearance(state, _propChangeHandler)
            End If
            Return _appearances_o(index)
        End Function

        ''' <summary>
        ''' Returns an empty string so the expandable row shown for this object in a property grid
        ''' carries no summary text.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Empty
        End Function
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter)), _
     LocalDescription("Glyph_Color_Properties")> _
    Public Class GlyphAppearance
        Public Sub New( _
                            ByVal state As VisualState, _
                            ByVal propChangeHandler As EventHandler _
                           )
            _state = state
            _propChangeHandler = propChangeHandler
        End Sub

        Private _state As VisualState = VisualState.Normal

        Private ReadOnly _propChangeHandler As EventHandler
        ''' <summary>
        ''' Color.Empty means not set; the drawing code then looks at a fallback state or derives a
        ''' colour from the base colour.
        ''' </summary>
        Private _foreColor As Color = Color.Empty
        <LocalDescription("Glyph_ForeColor")> _
        Public Property ForeColor() As Color
            Get
                Return Me._foreColor
            End Get
            Set(ByVal Value As Color)
                Me._foreColor = Value
                ' Invoked on every assignment, even when the value is unchanged, so each set
                ' triggers the owner's change handling.
                Me._propChangeHandler.Invoke(Me, EventArgs.Empty)
            End Set
        End Property

        Private _backColor As Color = Color.Empty
        <LocalDescription("Glyph_BackColor")> _
        Public Property BackColor() As Color
            Get
                Return Me._backColor
            End Get
            Set(ByVal Value As Color)
                Me._backColor = Value
                Me._propChangeHandler.Invoke(Me, EventArgs.Empty)
            End Set
        End Property

        Private _borderColor As Color = Color.Empty
        <LocalDescription("Glyph_BorderColor")> _
        Public Property BorderColor() As Color
            Get
                Return Me._borderColor
            End Get
            Set(ByVal Value As Color)
                Me._borderColor = Value
                Me._propChangeHandler.Invoke(Me, EventArgs.Empty)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return String.Empty
        End Function
    End Class
End Namespace
