' Draws glyph bitmaps for each combination of check state and visual state and caches them until
' the settings change. GetImage resolves each colour from the appearance set for the check state.
' It falls back from PressedAndOver to Pressed to Normal, and from any other state to Normal, then
' derives still-missing colours from BaseColor with fixed alpha values. Bitmaps are kept in three
' lazily allocated arrays indexed by VisualState, and DisposeImages empties them so the next
' GetImage redraws. Setters here and in the appearance objects call OnPropChange, which does
' nothing in this class; subclasses override it together with ToGlyphInfo to rebuild and publish
' the images.
Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports Infragistics.Win

Namespace Infragistics.Samples

    ' A glyph selection includes the information for 3 glyphs, checked, indeterminate, and unchecked.
    <LocalDescription("Glyph_Settings_Properties")> _
    Public Class GlyphSettings
        ' Create a new glyphSelection
        Public Sub New(ByVal glyphType As GlyphType)
            ' The glyph type fixes the shape: CheckBox draws squares and a check mark, any other
            ' type draws circles. It also selects the default base colour.
            _glyphType = glyphType
        End Sub

        Private ReadOnly _glyphType As GlyphType = Infragistics.Win.GlyphType.CheckBox

        Private _size As Size = Size.Empty
        ''' <summary>
        ''' Returned when no size has been set, so glyphs are 13 by 13 pixels by default.
        ''' </summary>
        Private Shared ReadOnly DefaultSize As New Size(13, 13)
        <System.ComponentModel.Category("Metrics")> _
        <LocalDescription("Glyph_Size")> _
        Public Property Size() As Size
            Get
                If Me._size.IsEmpty Then
                    Return GlyphSettings.DefaultSize
                End If
                Return Me._size
            End Get
            Set(ByVal Value As Size)
                ' Assigning Size.Empty returns the property to the default; assigning the value
                ' already stored raises no change.
                If Value <> Me._size Then
                    Me._size = Value
                    Me.OnPropChange(Me, EventArgs.Empty)
                End If
            End Set
        End Property


        Private _baseColor As Color = Color.Empty
        <System.ComponentModel.Category("Appearance")> _
        <LocalDescription("Glyph_BaseColor")> _
        Public Property BaseColor() As Color
            Get
                ' An unset base colour resolves to RoyalBlue for check boxes and SeaGreen for
                ' every other glyph type.
                If Not Me._baseColor.IsEmpty Then
                    Return Me._baseColor
                Else
                    If Me._glyphType <> Infragistics.Win.GlyphType.CheckBox Then
                        Return Color.SeaGreen
                    Else
                        Return Color.RoyalBlue
                    End If
                End If
            End Get
            Set(ByVal Value As Color)
                ' The comparison is against the stored field, not the resolved default. Assigning
                ' RoyalBlue to a check box whose field is still empty therefore stores it and
                ' raises a change even though the drawn colour stays the same.
                If Value <> Me._baseColor Then
                    Me._baseColor = Value
                    Me.OnPropChange(Me, EventArgs.Empty)
                End If
            End Set
        End Property


        Private _checkedAppearances As GlyphAppearances
        <System.ComponentModel.Category("Appearance")> _
        <LocalDescription("Glyph_CheckedAppearances")> _
        Public ReadOnly Property CheckedAppearances() As GlyphAppearances
            Get
                If Me._checkedAppearances Is Nothing Then
                    ' AddressOf Me.OnPropChange binds the overridable method, so a subclass
                    ' override receives these colour changes.
                    Me._checkedAppearances = New GlyphAppearances(CheckState.Checked, AddressOf Me.OnPropChange)
                End If
                Return Me._checkedAppearances
            End Get
        End Property


        Private _uncheckedAppearances As GlyphAppearances
        <System.ComponentModel.Category("Appearance")> _
        <LocalDescription("Glyph_UncheckedAppearances")> _
        Public ReadOnly Property UncheckedAppearances() As GlyphAppearances
            Get
                If Me._uncheckedAppearances Is Nothing Then
                    Me._uncheckedAppearances = New GlyphAppearances(CheckState.Unchecked, AddressOf Me.OnPropChange)
                End If
                Return Me._uncheckedAppearances
            End Get
        End Property

        ''' <summary>
        ''' Any state other than Checked, including Indeterminate, maps to the unchecked set unless
        ''' a subclass overrides this.
        ''' </summary>
        Protected Overridable Function GetAppearances(ByVal checkState__1 As CheckState) As GlyphAppearances
            Select Case checkState__1
                Case CheckState.Checked
                    Return Me.CheckedAppearances
            End Select

            Return Me.UncheckedAppearances
        End Function

#Region "GetImage"
        ' Generates a glyph for the specified check state and visual state.
        Protected Function GetImage(ByVal checkState__1 As CheckState, ByVal visualState As VisualState) As Image
            ' VisualState values 0 to 4 index the cache arrays, each sized to the number of
            ' VisualState members.
            Dim index As Integer = CInt(visualState)
            Dim images As Image() = Nothing
            Dim imageCount As Integer = System.Enum.GetValues(GetType(VisualState)).Length
            Select Case checkState__1
                Case CheckState.Checked
                    If Me._checkedImages Is Nothing Then
                        Me._checkedImages = New Image(imageCount - 1) {}
                    End If
                    images = Me._checkedImages
                Case CheckState.Unchecked
                    If Me._uncheckedImages Is Nothing Then
                        Me._uncheckedImages = New Image(imageCount - 1) {}
                    End If
                    images = Me._uncheckedImages
                Case CheckState.Indeterminate
                    If Me._indeterminateImages Is Nothing Then
                        Me._indeterminateImages = New Image(imageCount - 1) {}
                    End If
                    images = Me._indeterminateImages
            End Select

            ' Only reached when the check state is none of the three handled values.
            If images Is Nothing Then
                Return Nothing
            End If

            ' Return the image, if possible
            If images(index) Is Nothing Then
                Dim checkInfo As GlyphAppearances = Me.GetAppearances(checkState__1)
                Dim baseColor As Color = Me.BaseColor
                Dim backColor__2 As Color = GetBackColor(checkInfo, visualState)
                Dim foreColor As Color = GetForeColor(checkInfo, visualState)
                Dim borderColor As Color = GetBorderColor(checkInfo, visualState)

                ' Worked example with nothing set and a check box base colour of RoyalBlue (65,
                ' 105, 225): Checked uses that RGB opaque as fore colour, while Indeterminate uses
                ' the same RGB at alpha 128. Color.FromArgb(alpha, color) keeps only the RGB of
                ' its second argument, so in both cases the background is that RGB at alpha 16 and
                ' the border at alpha 192.
                If foreColor.IsEmpty Then
                    If checkState__1 = CheckState.Indeterminate Then
                        foreColor = Color.FromArgb(128, baseColor)
                    Else
                        foreColor = baseColor
                    End If

                End If

                If backColor__2.IsEmpty Then
                    backColor__2 = Color.FromArgb(16, foreColor)
                End If

                If borderColor.IsEmpty Then
                    borderColor = Color.FromArgb(192, foreColor)
                End If

                Dim size__1 As Size = Me.Size
                Dim bitmap As New Bitmap(size__1.Width, size__1.Height)
                Dim rect As New Rectangle(Point.Empty, size__1)
                ' GDI+ outlines reach one pixel past Width and Height, so the rectangle is shrunk
                ' by one to keep the border inside the bitmap; at 13 by 13 it becomes 12 by 12 at
                ' the origin.
                rect.Width -= 1
                rect.Height -= 1

                Dim isSquare As Boolean = Me._glyphType = Infragistics.Win.GlyphType.CheckBox

                Using g As Graphics = Graphics.FromImage(bitmap)
                    g.SmoothingMode = SmoothingMode.AntiAlias

                    Using brush2 As New SolidBrush(backColor__2)
                        If isSquare Then
                            g.FillRectangle(brush2, rect)
                        Else
                            g.FillEllipse(brush2, rect)
                        End If
                    End Using
                    Using pen As New Pen(borderColor) ' border color
                        If isSquare Then
                            g.DrawRectangle(pen, rect)
                        Else
                            g.DrawEllipse(pen, rect)
                        End If
                    End Using

                    ' Unchecked glyphs consist only of the filled background and its border.
                    If checkState__1 <> CheckState.Unchecked Then

                        Using bruch As New SolidBrush(foreColor)
                            Dim inner As Rectangle = rect
                            ' With the default size the square's inner area is 8 by 8 at (2, 2),
                            ' and the circle's inner area is 6 by 6 at (3, 3).
                            Dim inflate As Integer = If(isSquare, -2, -3)
                            inner.Inflate(inflate, inflate)

                            If isSquare Then
                                Select Case checkState__1
                                    Case CheckState.Indeterminate
                                        g.FillRectangle(bruch, inner)
                                    Case CheckState.Checked
                                        Using pen As New Pen(bruch, 2)
                                            ' The check mark runs from the middle of the left edge
                                            ' down to the bottom centre and then up to the top
                                            ' right. At the default size that is (2, 6) to (6, 10)
                                            ' to (10, 2), drawn with a 2 pixel pen.
                                            Dim start As New Point(inner.X, inner.Y + inner.Height \ 2)
                                            Dim [end] As New Point(inner.X + inner.Width \ 2, inner.Bottom)
                                            g.DrawLine(pen, start, [end])
                                            start = [end]
                                            [end] = New Point(inner.Right, inner.Y)
                                            g.DrawLine(pen, start, [end])
                                        End Using
                                End Select
                            Else
                                ' Round glyphs draw the same filled dot for Checked and
                                ' Indeterminate.
                                g.FillEllipse(bruch, inner)
                            End If
                        End Using
                    End If
                End Using
                ' The cache owns the bitmap until DisposeImages disposes it; until then later
                ' calls with the same states return this same instance.
                images(index) = bitmap
            End If

            Return images(index)
        End Function
#End Region ' GetImage

        Public Overrides Function ToString() As String
            Return String.Empty
        End Function

        ' Disposes all old images
        Protected Sub DisposeImages()
            ' Disposes each cached bitmap and sets its slot to Nothing while keeping the arrays,
            ' so the next GetImage redraws every image with the current settings. Arrays not yet
            ' allocated are skipped.
            For i As Integer = 0 To System.Enum.GetValues(GetType(VisualState)).Length - 1
                Dim index As Integer = i
                If Me._checkedImages IsNot Nothing Then
                    If Me._checkedImages(index) IsNot Nothing Then
                        Me._checkedImages(index).Dispose()
                        Me._checkedImages(index) = Nothing
                    End If
                End If
                If Me._uncheckedImages IsNot Nothing Then
                    If Me._uncheckedImages(index) IsNot Nothing Then
                        Me._uncheckedImages(index).Dispose()
                        Me._uncheckedImages(index) = Nothing
                    End If
                End If
                If Me._indeterminateImages IsNot Nothing Then
                    If Me._indeterminateImages(index) IsNot Nothing Then
                        Me._indeterminateImages(index).Dispose()
                        Me._indeterminateImages(index) = Nothing
                    End If
                End If
            Next
        End Sub

#Region "GetColor"
        ''' <summary>
        ''' Recurses through GetFallbackState until a set colour is found or Normal is reached;
        ''' Normal maps to itself, which ends the recursion. Example: an unset PressedAndOver back
        ''' colour tries Pressed, then Normal, and returns Color.Empty if Normal is also unset.
        ''' </summary>
        Private Shared Function GetBackColor(ByVal glyphInfo As GlyphAppearances, ByVal visualState As VisualState) As Color
            Dim color_o As Color = glyphInfo.GetAppearance(visualState).BackColor
            If color_o.IsEmpty Then
                Dim fallback As VisualState = GetFallbackState(visualState)
                If fallback <> visualState Then
                    glyphInfo.GetAppearance(fallback)
                    Return GetBackColor(glyphInfo, fallback)
                End If
                Return Color.Empty
            End If
            Return color_o
        End Function

        ''' <summary>
        ''' Follows the same PressedAndOver to Pressed to Normal chain for the fore colour.
        ''' </summary>
        Private Shared Function GetForeColor(ByVal glyphInfo As GlyphAppearances, ByVal visualState As VisualState) As Color
            Dim color_o As Color = glyphInfo.GetAppearance(visualState).ForeColor
            If color_o.IsEmpty Then
                Dim fallback As VisualState = GetFallbackState(visualState)
                If fallback <> visualState Then
                    glyphInfo.GetAppearance(fallback)
                    Return GetForeColor(glyphInfo, fallback)
                End If
                Return Color.Empty
            End If
            Return color_o
        End Function

        ''' <summary>
        ''' Follows the same fallback chain for the border colour; an Empty result makes GetImage
        ''' derive the border from the fore colour.
        ''' </summary>
        Private Shared Function GetBorderColor(ByVal glyphAppearances As GlyphAppearances, ByVal visualState As VisualState) As Color
            Dim color_o As Color = glyphAppearances.GetAppearance(visualState).BorderColor
            If color_o.IsEmpty Then
                Dim fallback As VisualState = GetFallbackState(visualState)
                If fallback <> visualState Then
                    glyphAppearances.GetAppearance(fallback)
                    Return GetBorderColor(glyphAppearances, fallback)
                End If
                Return Color.Empty
            End If
            Return color_o
        End Function

        ''' <summary>
        ''' Only PressedAndOver has an intermediate step; every other state, Normal included, falls
        ''' back to Normal.
        ''' </summary>
        Private Shared Function GetFallbackState(ByVal visualState__1 As VisualState) As VisualState
            Select Case visualState__1
                Case VisualState.PressedAndOver
                    Return VisualState.Pressed
                Case Else
                    Return VisualState.Normal
            End Select
        End Function
#End Region ' GetColor

#Region "PropChange"
        ''' <summary>
        ''' Called by the Size and BaseColor setters and by every appearance colour setter. The
        ''' empty body means changes have no visible effect until a subclass overrides it.
        ''' </summary>
        Protected Overridable Sub OnPropChange(ByVal sender As Object, ByVal e As EventArgs)
        End Sub
#End Region ' PropChange

        ' Current glyphs
        Private _checkedImages As Image()
        Private _uncheckedImages As Image()
        Private _indeterminateImages As Image()

        ''' <summary>
        ''' Returns Nothing here; subclasses build the control-specific glyph info from GetImage
        ''' results.
        ''' </summary>
        Public Overridable Function ToGlyphInfo() As GlyphInfoBase
            Return Nothing
        End Function

    End Class
End Namespace
