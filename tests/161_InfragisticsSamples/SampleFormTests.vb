' Combos and numeric editors on the carousel sample form set the carousel's path, scaling and
' opacity stops, thickness and margins. Run shows the form and hands over ultraCarousel1, found by
' name. Besides reading path properties, several tests paint the carousel into a bitmap with
' Pixels. They then compare how many pixels of a system colour appear, or how wide they spread,
' before and after a change.
Imports System.Drawing
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinCarousel
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Field(Of T As Control)(form As SampleForm, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Sub Run(test As Action(Of SampleForm, UltraCarousel))
        Dim form As New SampleForm()
        Try
            form.Show()
            test(form, Field(Of UltraCarousel)(form, "ultraCarousel1"))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_AddsSevenPicturedItems_AndKeepsTheDesignersPath()
        Run(Sub(form, carousel)
                Assert.Equal(7, carousel.Items.Count)
                Assert.NotNull(carousel.Items(0).Settings.Appearance.Image)
                Assert.Equal("EllipseBottom", carousel.Path.Name)
                Assert.Equal(13, carousel.Path.PathData.Points.Length)
                ' At load the path combo sits on index 2 while the path stays the designer's
                ' EllipseBottom with 13 points, and the all-margins editor starts at 35.
                Assert.Equal(2, Field(Of UltraComboEditor)(form, "cmbItemPath").SelectedIndex)
                Assert.Equal(5, Field(Of UltraComboEditor)(form, "cmbPathScaling").Items.Count)
                Assert.Equal(35, CInt(Field(Of UltraNumericEditor)(form, "numPathMarginAll").Value))
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAPath_GivesTheCarouselThatPath_WithTheCurrentSettings()
        Run(Sub(form, carousel)
                ' Scaling is set first, so the path chosen next must carry the current scaling
                ' stops along with 7 slots and the 35 margin, while opacity stays empty.
                Field(Of UltraComboEditor)(form, "cmbPathScaling").SelectedIndex = 0
                Field(Of UltraComboEditor)(form, "cmbItemPath").SelectedIndex = 0
                Assert.Equal(UltraCarousel.GetPredefinedPath(PredefinedPath.Ellipse).Name, carousel.Path.Name)
                Assert.Equal(7, carousel.Path.ItemSlots)
                Assert.Equal(New Padding(35), carousel.Path.PathMargin)
                Assert.Equal(2, carousel.Path.ScalingStops.Count)
                Assert.Equal(0, carousel.Path.OpacityStops.Count)
            End Sub)
    End Sub

    ' The pixels of the colour in the carousel as it paints itself, and the columns they span.
    Private Shared Function Pixels(carousel As UltraCarousel, color As Color, Optional ByRef span As Integer = 0) As Integer
        ' left starts at Integer.MaxValue and right at -1, so the first match sets both. With no
        ' match the count is 0 and span is -1 minus Integer.MaxValue, which is Integer.MinValue.
        Dim count = 0, left = Integer.MaxValue, right = -1
        Using bitmap As New Bitmap(carousel.Width, carousel.Height)
            ' DrawToBitmap renders the carousel as it paints itself, so the count reflects what is
            ' drawn, not only what the properties say.
            carousel.DrawToBitmap(bitmap, New Rectangle(Point.Empty, carousel.Size))
            ' Only every second row and column is read, a quarter of the pixels. Counts are
            ' therefore in sampled pixels, and span is the distance between the outermost matching
            ' even columns.
            For y = 0 To bitmap.Height - 1 Step 2
                For x = 0 To bitmap.Width - 1 Step 2
                    If bitmap.GetPixel(x, y).ToArgb() = color.ToArgb() Then
                        count += 1
                        left = Math.Min(left, x)
                        right = Math.Max(right, x)
                    End If
                Next
            Next
        End Using
        span = right - left
        Return count
    End Function

    <Fact>
    Public Sub PathThickness_SetsTheCarouselsPathThickness_AndDrawsThePath()
        Run(Sub(form, carousel)
                Dim thin = Pixels(carousel, SystemColors.ControlDark)
                Field(Of UltraNumericEditor)(form, "numPathThickness").Value = 6
                Assert.Equal(6, carousel.PathThickness)
                ' At thickness 6 the ControlDark count must exceed the thin count by more than 100
                ' sampled pixels.
                Assert.True(Pixels(carousel, SystemColors.ControlDark) > thin + 100)
            End Sub)
    End Sub

    <Theory>
    <InlineData(0, 0.0F, 0.5F, 1.0F, 1.0F)>
    <InlineData(1, 0.0F, 1.0F, 1.0F, 0.5F)>
    Public Sub Scaling_GrowAndShrink_SetTwoStops(index As Integer, p0 As Single, s0 As Single, p1 As Single, s1 As Single)
        Run(Sub(form, carousel)
                Field(Of UltraComboEditor)(form, "cmbPathScaling").SelectedIndex = index
                Dim stops = carousel.Path.ScalingStops
                Assert.Equal(2, stops.Count)
                Assert.Equal(p0, stops(0).Percentage)
                Assert.Equal(s0, stops(0).Scaling)
                Assert.Equal(p1, stops(1).Percentage)
                Assert.Equal(s1, stops(1).Scaling)
            End Sub)
    End Sub

    <Fact>
    Public Sub Scaling_FromTheMiddle_SetsThreeStops_AndNoneClearsThem()
        Run(Sub(form, carousel)
                Dim combo = Field(Of UltraComboEditor)(form, "cmbPathScaling")
                combo.SelectedIndex = 2
                Assert.Equal(New Single() {1.0F, 0.5F, 1.0F}, carousel.Path.ScalingStops.Select(Function(s) s.Scaling).ToArray())
                combo.SelectedIndex = 3
                Assert.Equal(New Single() {0.5F, 1.0F, 0.5F}, carousel.Path.ScalingStops.Select(Function(s) s.Scaling).ToArray())
                combo.SelectedIndex = 4
                Assert.Empty(carousel.Path.ScalingStops)
                ' Scaled down along the path, the items cover less of the carousel.
                Dim full = Pixels(carousel, SystemColors.Window)
                combo.SelectedIndex = 3
                Assert.True(Pixels(carousel, SystemColors.Window) < full * 3 \ 4)
            End Sub)
    End Sub

    <Fact>
    Public Sub Opacity_SetsTheFadeStops_AndNoneClearsThem()
        Run(Sub(form, carousel)
                Dim combo = Field(Of UltraComboEditor)(form, "cmbPathOpacity")
                combo.SelectedIndex = 0
                Assert.Equal(New Single() {0.25F, 1.0F}, carousel.Path.OpacityStops.Select(Function(s) s.Opacity).ToArray())
                combo.SelectedIndex = 1
                Assert.Equal(New Single() {1.0F, 0.25F}, carousel.Path.OpacityStops.Select(Function(s) s.Opacity).ToArray())
                combo.SelectedIndex = 2
                Assert.Equal(New Single() {1.0F, 0.25F, 1.0F}, carousel.Path.OpacityStops.Select(Function(s) s.Opacity).ToArray())
                combo.SelectedIndex = 3
                Assert.Equal(New Single() {0.25F, 1.0F, 0.25F}, carousel.Path.OpacityStops.Select(Function(s) s.Opacity).ToArray())
                combo.SelectedIndex = 4
                Assert.Empty(carousel.Path.OpacityStops)
                ' Faded, the items show less of their own colour.
                Dim opaque = Pixels(carousel, SystemColors.Window)
                combo.SelectedIndex = 0
                ' With fade stops at 0.25 and 1, the Window count must fall below half. Integer
                ' division rounds down, so an opaque count of 1001 gives 500.
                Assert.True(Pixels(carousel, SystemColors.Window) < opaque \ 2)
            End Sub)
    End Sub

    <Fact>
    Public Sub EachSideMargin_ReachesThePath()
        Run(Sub(form, carousel)
                Field(Of UltraNumericEditor)(form, "numPathMarginTop").Value = 40
                Field(Of UltraNumericEditor)(form, "numPathMarginBottom").Value = 50
                Field(Of UltraNumericEditor)(form, "numPathMarginLeft").Value = 60
                Field(Of UltraNumericEditor)(form, "numPathMarginRight").Value = 70
                ' Padding's constructor takes left, top, right and bottom, so the editors' top 40,
                ' bottom 50, left 60 and right 70 appear as 60, 40, 70, 50.
                Assert.Equal(New Padding(60, 40, 70, 50), carousel.Path.PathMargin)
            End Sub)
    End Sub

    <Fact>
    Public Sub AllMargins_SetsEverySideAndItsEditor()
        Run(Sub(form, carousel)
                Field(Of UltraNumericEditor)(form, "numPathMarginTop").Value = 40
                ' Setting all margins after the top one overrides it and writes 80 back into every
                ' side editor.
                Field(Of UltraNumericEditor)(form, "numPathMarginAll").Value = 80
                Assert.Equal(New Padding(80), carousel.Path.PathMargin)
                Assert.Equal(80, CInt(Field(Of UltraNumericEditor)(form, "numPathMarginTop").Value))
                Assert.Equal(80, CInt(Field(Of UltraNumericEditor)(form, "numPathMarginRight").Value))
                ' A wider margin draws the items' path narrower.
                Dim wide = 0, narrow = 0
                ' span is passed ByRef, so wide and narrow receive the sampled width of the Window
                ' pixels. At margin 150 the width must shrink by more than 100 columns, and the
                ' failure message shows both widths.
                Pixels(carousel, SystemColors.Window, wide)
                Field(Of UltraNumericEditor)(form, "numPathMarginAll").Value = 150
                Pixels(carousel, SystemColors.Window, narrow)
                Assert.True(narrow < wide - 100, wide & " " & narrow)
            End Sub)
    End Sub

End Class
