Imports System.ComponentModel
Imports System.Drawing

''' <summary>
''' Maintains state information for a single <see cref="VisualState"/> glyph.
''' </summary>
''' <remarks>
''' Holds the colors used to represent the glyph and notifies the owner through the property change
''' handler whenever one of them changes.
''' </remarks>
<TypeConverter(GetType(System.ComponentModel.ExpandableObjectConverter))> _
<LocalDescription("Glyph_Color_Properties")> _
Public Class GlyphAppearance
    ''' <summary>
    ''' propChangeHandler must not be Nothing, because every setter invokes it.
    ''' </summary>
    Public Sub New(state As VisualState, propChangeHandler As EventHandler)
        _state = state
        _propChangeHandler = propChangeHandler
    End Sub

    #Region "Public Interface"

    <LocalDescription("Glyph_ForeColor")> _
    Public Property ForeColor() As Color
        Get
            Return _foreColor
        End Get
        Set
            _foreColor = Value
            ' The handler runs after the field is stored, so it sees the new colour. It fires even
            ' when the value is unchanged.
            _propChangeHandler.Invoke(Me, EventArgs.Empty)
        End Set
    End Property

    <LocalDescription("Glyph_BackColor")> _
    Public Property BackColor() As Color
        Get
            Return _backColor
        End Get
        Set
            _backColor = Value
            _propChangeHandler.Invoke(Me, EventArgs.Empty)
        End Set
    End Property

    <LocalDescription("Glyph_BorderColor")> _
    Public Property BorderColor() As Color
        Get
            Return _borderColor
        End Get
        Set
            _borderColor = Value
            _propChangeHandler.Invoke(Me, EventArgs.Empty)
        End Set
    End Property

    ''' <summary>
    ''' An empty string keeps the type name out of the property grid row.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return String.Empty
    End Function

    #End Region ' Public Interface

    #Region "Members"

    Private _state As VisualState = VisualState.Normal

    Private _propChangeHandler As EventHandler = Nothing

    ''' <summary>
    ''' Each colour stays Color.Empty until it is set.
    ''' </summary>
    Private _foreColor As Color = Color.Empty
    Private _backColor As Color = Color.Empty
    Private _borderColor As Color = Color.Empty

    #End Region ' Members
End Class
