' Builds and caches bitmap glyphs for check boxes and option buttons, one for each pair of check
' state and visual state, from a base color, a size and per-state appearance colors. GetImage
' resolves each color through the appearance fallback chain and fills in missing colors derived
' from BaseColor. It then draws the bitmap and stores it in the array for its check state, at the
' index of its VisualState. In the two subclasses, ToGlyphInfo disposes every cached bitmap and
' then regenerates them all, and OnPropChange pushes the result to each registered editor and
' marks it for redraw. Register must be called before OnPropChange can reach any editor.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

''' <summary>
''' Values double as indexes into the per-check-state image arrays, so their zero-based numbering
''' must stay as it is.
''' </summary>
Public Enum VisualState
    Normal = 0
    Disabled = 1
    Pressed = 2
    MouseOver = 3
    PressedAndOver = 4
End Enum

''' <summary>
''' ExpandableObjectConverter lets a property grid expand this object and edit its nested
''' properties.
''' </summary>
<TypeConverter(GetType(ExpandableObjectConverter))> _
<LocalDescription("Glyph_Settings_Properties")> _
Public Class GlyphSettings

    ''' <summary>
    ''' Chooses rectangle or ellipse drawing in GetImage and the default base color.
    ''' </summary>
    Private _glyphType As GlyphType = GlyphType.CheckBox
    ''' <summary>
    ''' Empty means not set, and the Size getter then substitutes defaultSize.
    ''' </summary>
    Private _size As System.Drawing.Size = Size.Empty
    Private _baseColor As Color = Color.Empty
    Private _checkedAppearances As GlyphAppearances
    Private _uncheckedAppearances As GlyphAppearances
    ''' <summary>
    ''' Bitmap caches indexed by VisualState; a slot stays Nothing until GetImage draws it and
    ''' returns to Nothing after DisposeImages.
    ''' </summary>
    Private _checkedImages(5) As Image
    Private _uncheckedImages(5) As Image
    Private _indeterminateImages(5) As Image

    ''' <summary>
    ''' Used whenever no explicit size has been set.
    ''' </summary>
    Private Shared ReadOnly defaultSize As New Size(13, 13)

#Region "Constructor"

    Public Sub New(ByVal glyphType As GlyphType)
        Me._glyphType = glyphType
    End Sub

#End Region

#Region "Properties"

    <Category("Misc")> _
    <LocalDescription("Glyph_About")> _
    Public ReadOnly Property About() As String
        Get
            Return String.Empty
        End Get
    End Property

    <Category("Appearance")> _
    <LocalDescription("Glyph_BaseColor")> _
    Public Property BaseColor() As Color
        Get
            ' An unset color falls back by glyph type: RoyalBlue for check boxes, SeaGreen for any
            ' other type.
            If _baseColor.IsEmpty Then Return DirectCast(IIf(_glyphType = GlyphType.CheckBox, Color.RoyalBlue, Color.SeaGreen), Color)
            Return _baseColor
        End Get

        Set(ByVal value As Color)
            ' Compares with the stored field rather than the getter's default, so assigning
            ' RoyalBlue to an unset check box color still stores it and raises a change.
            If value = Me._baseColor Then
                Return
            End If

            Me._baseColor = value
            ' Subclasses rebuild the glyphs and refresh registered editors here.
            Me.OnPropChange(Me, EventArgs.Empty)
        End Set
    End Property

    <Category("Metrics")> _
    <LocalDescription("Glyph_Size")> _
    Public Property Size() As Size
        Get
            Return DirectCast(IIf(Not _size.IsEmpty, _size, defaultSize), Size)
        End Get

        Set(ByVal value As Size)
            If value = Me._size Then
                Return
            End If

            Me._size = value
            Me.OnPropChange(Me, EventArgs.Empty)
        End Set
    End Property

    <Category("Appearance")> _
    <LocalDescription("Glyph_CheckedAppearances")> _
    Public ReadOnly Property CheckedAppearances() As GlyphAppearances
        Get
            ' Created on first access and given this instance's OnPropChange as its callback.
            If Me._checkedAppearances Is Nothing Then
                Me._checkedAppearances = New GlyphAppearances(CheckState.Checked, AddressOf Me.OnPropChange)
            End If

            Return Me._checkedAppearances
        End Get
    End Property

    <Category("Appearance")> _
    <LocalDescription("Glyph_UncheckedAppearances")> _
    Public ReadOnly Property UncheckedAppearances() As GlyphAppearances
        Get
            If Me._uncheckedAppearances Is Nothing Then
                Me._uncheckedAppearances = New GlyphAppearances(CheckState.Unchecked, AddressOf Me.OnPropChange)
            End If

            Return Me._uncheckedAppearances
        End Get
    End Property

#End Region

#Region "Methods"

    Protected Overridable Function GetAppearances(ByVal checkState As CheckState) As Object
        ' Any state other than Checked, including Indeterminate, uses the unchecked appearances.
        Return IIf(checkState = CheckState.Checked, Me.CheckedAppearances, Me.UncheckedAppearances)
    End Function

    Protected Function GetImage(ByVal checkState As CheckState, ByVal visualState As VisualState) As Image
        Dim maxCount As Integer = [Enum].GetValues(GetType(VisualState)).Length
        Dim images() As Image

        Select Case checkState
            Case checkState.Checked
                If _checkedImages Is Nothing Then _checkedImages = New Image(maxCount) {}

                images = _checkedImages
            Case checkState.Unchecked
                If _uncheckedImages Is Nothing Then _uncheckedImages = New Image(maxCount) {}

                images = _uncheckedImages
            Case checkState.Indeterminate
                If _indeterminateImages Is Nothing Then _indeterminateImages = New Image(maxCount) {}

                images = _indeterminateImages
        End Select

        Dim index As Integer = CInt(visualState)
        ' On a cache miss the bitmap is drawn once; later calls return the stored one until
        ' DisposeImages clears the slot.
        If images(index) Is Nothing Then
            Dim appearances As GlyphAppearances = DirectCast(Me.GetAppearances(checkState), GlyphAppearances)
            appearances.GetAppearance(visualState)

            Dim baseColor As Color = Me.BaseColor
            ' Each color comes from the requested state or its fallback states and is empty when
            ' none of them set it.
            Dim backColor As Color = GetBackColor(appearances, visualState)
            Dim foreColor As Color = GetForeColor(appearances, visualState)
            Dim borderColor As Color = GetBorderColor(appearances, visualState)

            Dim size As Size = Me.Size

            If foreColor.IsEmpty Then
                ' Indeterminate marks use the base color at alpha 128, so they appear half
                ' transparent.
                foreColor = DirectCast(IIf(checkState = checkState.Indeterminate, Color.FromArgb(128, baseColor), baseColor), Color)
            End If

            If backColor.IsEmpty Then
                ' The fill and the border reuse the fore color with a new alpha: with RoyalBlue,
                ' the fill is RoyalBlue at alpha 16 and the border RoyalBlue at alpha 192.
                backColor = Color.FromArgb(16, foreColor)
            End If

            If borderColor.IsEmpty Then
                borderColor = Color.FromArgb(192, foreColor)
            End If

            Dim bitmap As Bitmap = New Bitmap(size.Width, size.Height)
            Dim r As Rectangle = New Rectangle(Point.Empty, size)
            ' Shrinks by one pixel so the border stroked on the right and bottom edges stays
            ' inside the bitmap: a 13x13 size gives a 12x12 rectangle.
            r.Width -= 1
            r.Height -= 1
            Dim isCheckBox As Boolean = CBool(IIf(Me._glyphType = GlyphType.CheckBox, True, False))

            Dim g As Graphics = Graphics.FromImage(bitmap)
            g.SmoothingMode = SmoothingMode.AntiAlias

            Dim b As Brush = New SolidBrush(backColor)
            ' fill the box itself
            If isCheckBox Then
                g.FillRectangle(b, r)
            Else
                g.FillEllipse(b, r)
            End If

            Dim pen As Pen = New Pen(borderColor)
            ' draw the border
            If isCheckBox Then
                g.DrawRectangle(pen, r)
            Else
                g.DrawEllipse(pen, r)
            End If

            ' Unchecked glyphs end with the box and border, and the other states add a mark in the
            ' fore color.
            If checkState <> checkState.Unchecked Then
                ' Releases the background brush before it is replaced by the fore color brush.
                b.Dispose()
                b = New SolidBrush(foreColor)
                Dim bounds As Rectangle = r
                If isCheckBox Then
                    ' With the default size, the 12x12 rectangle becomes 8x8 at (2,2) for a check
                    ' box, or 6x6 at (3,3) for an option button.
                    bounds.Inflate(-2, -2)
                Else
                    bounds.Inflate(-3, -3)
                End If

                If isCheckBox Then
                    If checkState = checkState.Checked Then
                        pen.Dispose()
                        ' A 2-pixel pen built from the fore color brush draws the check mark.
                        pen = New Pen(b, 2)

                        ' Two strokes form the mark: with the 8x8 bounds, from (2,6) down to
                        ' (6,10), then up to (10,2).
                        Dim p1 As New Point(bounds.X, CInt(bounds.Y + (bounds.Height / 2)))
                        Dim p2 As New Point(CInt(bounds.X + (bounds.Width / 2)), bounds.Bottom)

                        g.DrawLine(pen, p1, p2)

                        p1 = p2
                        p2 = New Point(bounds.Right, bounds.Y)

                        g.DrawLine(pen, p1, p2)
                    Else
                        ' An indeterminate check box shows a filled inner square instead of a
                        ' check mark.
                        g.FillRectangle(b, bounds)
                    End If
                Else
                    ' fill the foreground
                    g.FillEllipse(b, bounds)
                End If
            End If

            ' The brush, pen and graphics are released here, but the bitmap is kept and cached.
            If Not b Is Nothing Then
                b.Dispose()
            End If

            If Not pen Is Nothing Then
                pen.Dispose()
            End If

            If Not g Is Nothing Then
                g.Dispose()
            End If

            images(index) = bitmap
        End If

        Return images(index)
    End Function

    Public Overrides Function ToString() As String
        ' Returns an empty string, so anything showing this object as text shows nothing.
        Return String.Empty
    End Function

    ''' <summary>
    ''' Releases every cached bitmap for all three check states and clears the slots, so the next
    ''' GetImage redraws with the current settings.
    ''' </summary>
    Protected Sub DisposeImages()
        Dim state As Integer = 0
        Do While state <= [Enum].GetValues(GetType(VisualState)).Length - 1
            If Not _checkedImages Is Nothing AndAlso Not _checkedImages(state) Is Nothing Then
                _checkedImages(state).Dispose()
                _checkedImages(state) = Nothing
            End If

            If Not _uncheckedImages Is Nothing AndAlso Not _uncheckedImages(state) Is Nothing Then
                _uncheckedImages(state).Dispose()
                _uncheckedImages(state) = Nothing
            End If

            If Not _indeterminateImages Is Nothing AndAlso Not _indeterminateImages(state) Is Nothing Then
                _indeterminateImages(state).Dispose()
                _indeterminateImages(state) = Nothing
            End If

            state = state + 1
        Loop
    End Sub

    ''' <summary>
    ''' Walks the fallback chain until a back color is set: PressedAndOver tries Pressed and then
    ''' Normal, and the other states try Normal. If Normal is empty too, the function ends without a
    ''' Return and yields the default Color, which is empty, so GetImage derives the color instead.
    ''' </summary>
    Private Shared Function GetBackColor(ByVal glyphAppearances As GlyphAppearances, ByVal visualState As VisualState) As Color
        Dim backColor As Color = glyphAppearances.GetAppearance(visualState).BackColor

        If backColor.IsEmpty Then
            Dim fallbackState As VisualState = GetFallbackState(visualState)

            If fallbackState <> visualState Then
                glyphAppearances.GetAppearance(fallbackState)
                Return GetBackColor(glyphAppearances, fallbackState)
            End If
        Else
            Return backColor
        End If
    End Function

    ''' <summary>
    ''' Resolves the fore color through the same fallback chain as GetBackColor.
    ''' </summary>
    Private Shared Function GetForeColor(ByVal glyphAppearances As GlyphAppearances, ByVal visualState As VisualState) As Color
        Dim foreColor As Color = glyphAppearances.GetAppearance(visualState).ForeColor

        If foreColor.IsEmpty Then
            Dim fallbackState As VisualState = GetFallbackState(visualState)

            If fallbackState <> visualState Then
                glyphAppearances.GetAppearance(fallbackState)
                Return GetForeColor(glyphAppearances, fallbackState)
            End If
        Else
            Return foreColor
        End If
    End Function

    ''' <summary>
    ''' Resolves the border color through the same fallback chain as GetBackColor.
    ''' </summary>
    Private Shared Function GetBorderColor(ByVal glyphAppearances As GlyphAppearances, ByVal visualState As VisualState) As Color
        Dim borderColor As Color = glyphAppearances.GetAppearance(visualState).BorderColor

        If borderColor.IsEmpty Then
            Dim fallbackState As VisualState = GetFallbackState(visualState)

            If fallbackState <> visualState Then
                glyphAppearances.GetAppearance(fallbackState)
                Return GetBorderColor(glyphAppearances, fallbackState)
            End If
        Else
            Return borderColor
        End If
    End Function

    ''' <summary>
    ''' Normal maps to itself, which ends the fallback recursion.
    ''' </summary>
    Private Shared Function GetFallbackState(ByVal visualState As VisualState) As VisualState
        If visualState = VisualState.PressedAndOver Then
            Return VisualState.Pressed
        Else
            Return VisualState.Normal
        End If
    End Function

    ''' <summary>
    ''' Does nothing here, and subclasses override it to react to setting changes.
    ''' </summary>
    Protected Overridable Sub OnPropChange(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' The base class produces no glyph info, and subclasses supply one.
    ''' </summary>
    Public Overridable Function ToGlyphInfo() As GlyphInfoBase
        Return Nothing
    End Function

#End Region ' Methods

End Class

''' <summary>
''' Check box glyph settings that push regenerated glyphs to a registered list of check editors.
''' </summary>
<LocalDescription("Glyph_CheckBoxGlyphSettings")> _
Public Class CheckBoxGlyphSettings
    Inherits GlyphSettings

    Private _indeterminateAppearances As GlyphAppearances

#Region "Constructor"

    Public Sub New()
        MyBase.New(GlyphType.CheckBox)
    End Sub

#End Region

#Region "Methods"

    Protected Overrides Sub OnPropChange(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Builds one glyph info and hands the same instance to every registered editor.
        Dim glyphInfo As GlyphInfoBase = Me.ToGlyphInfo()

        ' Nothing is updated until Register supplies a list.
        If Not _checkEditorList Is Nothing Then
            Dim i As Integer = 0
            Do While i <= _checkEditorList.Count - 1
                With _checkEditorList(i)
                    .GlyphInfo = glyphInfo
                    ' Marks the editor's child elements dirty so they repaint with the new glyphs.
                    .UIElement.DirtyChildElements(True)
                End With

                i = i + 1
            Loop
        End If
    End Sub

    Private _checkEditorList As List(Of UltraWinEditors.UltraCheckEditor)
    ''' <summary>
    ''' Keeps the caller's list reference, so editors added to that list later are also updated.
    ''' </summary>
    Public Sub Register(ByVal checkEditorList As List(Of UltraWinEditors.UltraCheckEditor))
        Me._checkEditorList = checkEditorList
    End Sub

    Public Overrides Function ToGlyphInfo() As GlyphInfoBase
        ' Clears the cache first, so each GetImage below redraws with the current settings instead
        ' of returning an earlier bitmap.
        Me.DisposeImages()

        ' Passes 15 images, five visual states times three check states, grouped by visual state
        ' as unchecked, checked, indeterminate.
        Return New CheckBoxImageGlyphInfo( _
            Me.Size, _
            Me.GetImage(CheckState.Unchecked, VisualState.Disabled), _
            Me.GetImage(CheckState.Checked, VisualState.Disabled), _
            Me.GetImage(CheckState.Indeterminate, VisualState.Disabled), _
            Me.GetImage(CheckState.Unchecked, VisualState.Normal), _
            Me.GetImage(CheckState.Checked, VisualState.Normal), _
            Me.GetImage(CheckState.Indeterminate, VisualState.Normal), _
            Me.GetImage(CheckState.Unchecked, VisualState.MouseOver), _
            Me.GetImage(CheckState.Checked, VisualState.MouseOver), _
            Me.GetImage(CheckState.Indeterminate, VisualState.MouseOver), _
            Me.GetImage(CheckState.Unchecked, VisualState.Pressed), _
            Me.GetImage(CheckState.Checked, VisualState.Pressed), _
            Me.GetImage(CheckState.Indeterminate, VisualState.Pressed), _
            Me.GetImage(CheckState.Unchecked, VisualState.PressedAndOver), _
            Me.GetImage(CheckState.Checked, VisualState.PressedAndOver), _
            Me.GetImage(CheckState.Indeterminate, VisualState.PressedAndOver))
    End Function

#End Region ' Methods

End Class

''' <summary>
''' Option button glyph settings that push regenerated glyphs to a registered list of option sets.
''' </summary>
<LocalDescription("Glyph_IndeterminateAppearances")> _
Public Class RadioButtonGlyphSettings
    Inherits GlyphSettings

    Private _indeterminateAppearances As GlyphAppearances

#Region "Constructor"

    Public Sub New()
        MyBase.New(GlyphType.OptionButton)
    End Sub

#End Region

#Region "Methods"

    Protected Overrides Sub OnPropChange(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Builds one glyph info and hands the same instance to every registered option set.
        Dim glyphInfo As GlyphInfoBase = Me.ToGlyphInfo()

        If Not Me._optionSetList Is Nothing Then
            Dim i As Integer = 0
            Do While i <= _optionSetList.Count - 1
                With _optionSetList(i)
                    .GlyphInfo = glyphInfo
                    .UIElement.DirtyChildElements(True)
                End With

                i = i + 1
            Loop
        End If
    End Sub

    Private _optionSetList As List(Of UltraWinEditors.UltraOptionSet)
    ''' <summary>
    ''' Keeps the caller's list reference, so option sets added to that list later are also updated.
    ''' </summary>
    Public Sub Register(ByVal optionSetList As List(Of UltraWinEditors.UltraOptionSet))
        Me._optionSetList = optionSetList
    End Sub

    Public Overrides Function ToGlyphInfo() As GlyphInfoBase
        Me.DisposeImages()

        ' Option buttons have no indeterminate glyph, so only 10 images are built: two check
        ' states for each of the five visual states.
        Return New RadioButtonImageGlyphInfo( _
            Me.Size, _
            Me.GetImage(CheckState.Unchecked, VisualState.Disabled), _
            Me.GetImage(CheckState.Checked, VisualState.Disabled), _
            Me.GetImage(CheckState.Unchecked, VisualState.Normal), _
            Me.GetImage(CheckState.Checked, VisualState.Normal), _
            Me.GetImage(CheckState.Unchecked, VisualState.MouseOver), _
            Me.GetImage(CheckState.Checked, VisualState.MouseOver), _
            Me.GetImage(CheckState.Unchecked, VisualState.Pressed), _
            Me.GetImage(CheckState.Checked, VisualState.Pressed), _
            Me.GetImage(CheckState.Unchecked, VisualState.PressedAndOver), _
            Me.GetImage(CheckState.Checked, VisualState.PressedAndOver))
    End Function

#End Region ' Methods

End Class
