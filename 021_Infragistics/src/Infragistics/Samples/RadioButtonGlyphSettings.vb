' Connects radio button glyph settings to a list of UltraOptionSet controls. Each property change
' rebuilds a RadioButtonImageGlyphInfo from freshly drawn round glyphs and assigns it to every
' registered option set, dirtying its child elements so it repaints. Only checked and unchecked
' images are built, ten in all across the five visual states, and both use the base class's
' appearance sets.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.Collections.Generic
Imports System

Namespace Infragistics.Samples

    <LocalDescription("Glyph_RadioButtonGlyphSettings")> _
    Public Class RadioButtonGlyphSettings
        Inherits GlyphSettings

        Public Sub New()
            MyBase.New(GlyphType.RadioButton)
        End Sub

        ''' <summary>
        ''' Redraws all ten images once per change and shares the resulting glyph info across every
        ''' option set.
        ''' </summary>
        Protected Overrides Sub OnPropChange(ByVal sender As Object, ByVal e As EventArgs)
            Dim glyphInfo As GlyphInfoBase = Me.ToGlyphInfo()

            ' Nothing is pushed until Register has supplied a list.
            If Not _optionSetList Is Nothing Then
                For Each optionSet As UltraOptionSet In _optionSetList

                    optionSet.GlyphInfo = glyphInfo
                    optionSet.UIElement.DirtyChildElements(True)
                Next
            End If
        End Sub


        Private _optionSetList As List(Of UltraOptionSet)

        ''' <summary>
        ''' Keeps a reference to the caller's list, so option sets added to it later also receive
        ''' the next change.
        ''' </summary>
        Public Sub Register(ByVal optionSetList As List(Of UltraOptionSet))
            _optionSetList = optionSetList
        End Sub

        Public Overrides Function ToGlyphInfo() As GlyphInfoBase
            ' Cached bitmaps are disposed first so the images below are redrawn from the current
            ' settings.
            Me.DisposeImages()
            Dim size__1 As Size = Me.Size

            Return New RadioButtonImageGlyphInfo( _
                size__1, _
                MyBase.GetImage(CheckState.Unchecked, VisualState.Disabled), _
                MyBase.GetImage(CheckState.Checked, VisualState.Disabled), _
                MyBase.GetImage(CheckState.Unchecked, VisualState.Normal), _
                MyBase.GetImage(CheckState.Checked, VisualState.Normal), _
                MyBase.GetImage(CheckState.Unchecked, VisualState.MouseOver), _
                MyBase.GetImage(CheckState.Checked, VisualState.MouseOver), _
                MyBase.GetImage(CheckState.Unchecked, VisualState.Pressed), _
                MyBase.GetImage(CheckState.Checked, VisualState.Pressed), _
                MyBase.GetImage(CheckState.Unchecked, VisualState.PressedAndOver), _
                MyBase.GetImage(CheckState.Checked, VisualState.PressedAndOver) _
            )
        End Function


    End Class
End Namespace
