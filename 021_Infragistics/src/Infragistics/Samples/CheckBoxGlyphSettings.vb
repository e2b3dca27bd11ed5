' Connects check box glyph settings to a list of UltraCheckEditor controls. Any size, colour or
' appearance change reaches OnPropChange, which rebuilds a CheckBoxImageGlyphInfo from freshly
' drawn bitmaps and assigns it to every registered editor. It then marks each editor's child
' elements dirty so they repaint. Register must be called before changes are pushed; until then
' edits only update the settings. An indeterminate appearance set is added to the checked and
' unchecked sets of the base class, giving fifteen images: three check states times five visual
' states.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.Collections.Generic
Imports System

Namespace Infragistics.Samples

    ''' <summary>
    ''' Lets users set the check box glyph settings
    ''' </summary>
    <LocalDescription("Glyph_CheckBoxGlyphSettings")> _
    Public Class CheckBoxGlyphSettings
        Inherits GlyphSettings

        Public Sub New()
            MyBase.New(GlyphType.CheckBox)
        End Sub

        ''' <summary>
        ''' Runs for every property change raised by the base setters and by any GlyphAppearance
        ''' colour setter. It redraws all images once per change and hands the same glyph info
        ''' object to every editor in the list.
        ''' </summary>
        Protected Overrides Sub OnPropChange(ByVal sender As Object, ByVal e As EventArgs)
            Dim glyphInfo As GlyphInfoBase = Me.ToGlyphInfo()

            ' Without a registered list the rebuilt glyph info is simply discarded.
            If Not _checkEditorList Is Nothing Then
                For Each checkEditor As UltraCheckEditor In _checkEditorList
                    checkEditor.GlyphInfo = glyphInfo
                    checkEditor.UIElement.DirtyChildElements(True)
                Next
            End If
        End Sub

        Private _checkEditorList As List(Of UltraCheckEditor)
        ''' <summary>
        ''' Keeps a reference to the caller's list rather than its current contents, so editors
        ''' added to that list later also receive the next change.
        ''' </summary>
        Public Sub Register(ByVal checkEditorList As List(Of UltraCheckEditor))
            _checkEditorList = checkEditorList
        End Sub

        Public Overrides Function ToGlyphInfo() As GlyphInfoBase
            ' Clears the cached bitmaps first so each GetImage call below redraws with the current
            ' size and colours instead of returning an image drawn from older settings.
            Me.DisposeImages()
            Dim size__1 As Size = Me.Size

            Return New CheckBoxImageGlyphInfo( _
                size__1, _
                MyBase.GetImage(CheckState.Unchecked, VisualState.Disabled), _
                MyBase.GetImage(CheckState.Checked, VisualState.Disabled), _
                MyBase.GetImage(CheckState.Indeterminate, VisualState.Disabled), _
                MyBase.GetImage(CheckState.Unchecked, VisualState.Normal), _
                MyBase.GetImage(CheckState.Checked, VisualState.Normal), _
                MyBase.GetImage(CheckState.Indeterminate, VisualState.Normal), _
                MyBase.GetImage(CheckState.Unchecked, VisualState.MouseOver), _
                MyBase.GetImage(CheckState.Checked, VisualState.MouseOver), _
                MyBase.GetImage(CheckState.Indeterminate, VisualState.MouseOver), _
                MyBase.GetImage(CheckState.Unchecked, VisualState.Pressed), _
                MyBase.GetImage(CheckState.Checked, VisualState.Pressed), _
                MyBase.GetImage(CheckState.Indeterminate, VisualState.Pressed), _
                MyBase.GetImage(CheckState.Unchecked, VisualState.PressedAndOver), _
                MyBase.GetImage(CheckState.Checked, VisualState.PressedAndOver), _
                MyBase.GetImage(CheckState.Indeterminate, VisualState.PressedAndOver) _
            )
        End Function

        Private _indeterminateAppearances As GlyphAppearances
        <LocalDescription("Glyph_IndeterminateAppearances")> _
        <System.ComponentModel.Category("Appearance")> _
        Public ReadOnly Property IndeterminateAppearances() As GlyphAppearances
            Get
                If Me._indeterminateAppearances Is Nothing Then
                    ' Created on first access and wired to OnPropChange, so setting any
                    ' indeterminate colour refreshes the registered editors.
                    Me._indeterminateAppearances = New GlyphAppearances(CheckState.Indeterminate, AddressOf OnPropChange)
                End If
                Return Me._indeterminateAppearances
            End Get
        End Property

        ''' <summary>
        ''' Only Indeterminate is handled here; Checked and Unchecked go to the base class, which
        ''' would otherwise map Indeterminate to the unchecked set.
        ''' </summary>
        Protected Overrides Function GetAppearances(ByVal checkState__1 As CheckState) As GlyphAppearances
            Select Case checkState__1
                Case CheckState.Indeterminate
                    Return Me.IndeterminateAppearances
                Case Else
                    Return MyBase.GetAppearances(checkState__1)
            End Select
        End Function
    End Class

End Namespace
