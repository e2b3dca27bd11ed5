' Shows a resizable, recoloured, checkered rectangle driven by several trackbars. Form load loads
' a style library, creates the resource manager for label text, sets up the trackbar ranges and
' draw filters, then runs the two update routines once. Each ValueChanged handler calls
' UpdateRectangle or UpdateColors; these refresh the labels and invalidate the picture box, whose
' Paint handler redraws from the current trackbar values. Rectangle colour and the colour filters
' are form state shared between UpdateColors, the Paint handler and the colour trackbars.
Imports System.Resources
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinEditors

Partial Public Class UltraTrackBarForm
    Inherits Form

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The handlers and update routines read resourceManager and the draw filters, so the manager
    ''' and filters are created before any trackbar value is set and before the first update.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim s As New GetStyleLibrary()
        StyleManager.Load(s.GetIsl())
        'resource
        resourceManager = New ResourceManager(GetType(UltraTrackBarForm))
        'Initialization
        InitializeSizingTrackbars()
        InitializeColorTrackBars()
        InitializeScaleTrackbar()
        UpdateRectangle()
        UpdateColors()
    End Sub
#Region "Member Variables"
    ''' <summary>
    ''' Set only by UpdateColors and read by the Paint handler, so the rectangle is painted in the
    ''' last colour the trackbars produced.
    ''' </summary>
    Private rectangleColor As Color
    ''' <summary>
    ''' Kept as fields so UpdateColors can change the BaseHue of the saturation and brightness
    ''' filters after the trackbars are set up.
    ''' </summary>
    Private colorTrackBarDrawFilterHue As ColorTrackBarDrawFilter
    Private colorTrackBarDrawFilterSaturation As ColorTrackBarDrawFilter
    Private colorTrackBarDrawFilterBrightness As ColorTrackBarDrawFilter
    Private resourceManager As ResourceManager
#End Region
    Private Sub pictureBox1_Paint(sender As Object, e As PaintEventArgs) Handles pictureBox1.Paint
        Dim pictureBox As PictureBox = DirectCast(sender, PictureBox)
        ' draw the rectangle to the current size
        Dim rectWidth As Integer = GetRectangleWidth()
        Dim rectHeight As Integer = GetRectangleHeight()
        ' This centres the rectangle in the box. For example, a 300 wide box and a 200 wide
        ' rectangle give x = 50; CInt rounds the half left by an odd difference.
        Dim x As Integer = CInt(((pictureBox.Width - rectWidth) / 2))
        Dim y As Integer = CInt(((pictureBox.Height - rectHeight) / 2))
        Dim rect As New Rectangle(x, y, rectWidth, rectHeight)
        Using brush As Brush = New SolidBrush(rectangleColor)
            e.Graphics.FillRectangle(brush, rect)

        End Using
        ' draw the checkering on the rectangle based on the current scale
        ' using the value of the scale track bar
        Dim scaleFactor As Single = utbScale.Value / 100.0F
        ' Grid spacing is 10 pixels at 100% scale. At 250% the spacing is 25, and at 10% the
        ' product is 1. Math.Max keeps the step at least 1 so the loops always advance.
        Dim step1 As Integer = Math.Max(CInt(10 * scaleFactor), 1)

        Dim xPos As Integer
        For xPos = rect.X To rect.Right - 1 Step step1
            e.Graphics.DrawLine(Pens.Black, xPos, rect.Y, xPos, rect.Bottom - 1)
        Next

        For yPos As Integer = rect.Y To rect.Bottom - 1 Step step1
            e.Graphics.DrawLine(Pens.Black, rect.X, yPos, rect.Right - 1, yPos)
        Next
    End Sub

    Private Sub utbRectWidth_ValueChanged(sender As Object, e As EventArgs) Handles utbRectWidth.ValueChanged
        UpdateRectangle()
    End Sub

    Private Sub utbRectHeight_ValueChanged(sender As Object, e As EventArgs) Handles utbRectHeight.ValueChanged
        UpdateRectangle()
    End Sub

    Private Sub utbHue_ValueChanged(sender As Object, e As EventArgs) Handles utbHue.ValueChanged
        UpdateColors()
    End Sub

    Private Sub utbSaturation_ValueChanged(sender As Object, e As EventArgs) Handles utbSaturation.ValueChanged
        UpdateColors()
    End Sub

    Private Sub utbBrightness_ValueChanged(sender As Object, e As EventArgs) Handles utbBrightness.ValueChanged
        UpdateColors()
    End Sub

    Private Sub utbScale_ValueChanged(sender As Object, e As EventArgs) Handles utbScale.ValueChanged
        UpdateRectangle()
    End Sub

    ''' <summary>
    ''' Adjusts a pending scale value before it is applied, so button presses stay on multiples of
    ''' ten and clicks near 100 snap to it.
    ''' </summary>
    Private Sub utbScale_ValueObjectChanging(sender As Object, e As TrackBarValueChangingEventArgs) Handles utbScale.ValueObjectChanging
        Dim newScale As Integer
        Select Case e.Source
            Case TrackBarActionSource.IncrementButton, TrackBarActionSource.DecrementButton
                newScale = CInt(e.NewValue)
                ' A value that already lands on a multiple of ten is left as the trackbar computed
                ' it.
                If newScale Mod 10 <> 0 Then
                    If e.Source = TrackBarActionSource.IncrementButton Then
                        newScale += 10
                    End If

                    ' Adding 10 first makes an increment land on the tens above and a decrement on
                    ' the tens below; for example, 123 steps to 133 and ends at 140, or to 113 and
                    ' ends at 110. Integer division drops the ones digit, so 115 becomes 110.
                    newScale = (newScale \ 10) * 10
                    e.NewValue = newScale
                End If

            Case TrackBarActionSource.MouseClick
                newScale = CInt(e.NewValue)
                ' A mouse click anywhere from 90 through 140 snaps to 100, the midpoint set in
                ' InitializeScaleTrackbar. For example, a click computed as 120 becomes 100.
                If newScale >= 90 AndAlso newScale <= 140 Then
                    e.NewValue = 100
                End If

        End Select
    End Sub
#Region "Helper Methods"
    Private Function GetRectangleWidth() As Integer
        Return utbRectWidth.Value
    End Function

    Private Function GetRectangleHeight() As Integer
        ' The height is inverted: a trackbar value of 0 gives the full box height. Raising the
        ' value shrinks the rectangle.
        Return utbRectHeight.MaxValue - utbRectHeight.Value
    End Function

    Private Function GetEmbeddedImage(resourceName As String) As Image
        ' Manifest resource names carry the UltraTrackBar_VB prefix, so a name like Decrement.png
        ' resolves to UltraTrackBar_VB.Decrement.png.
        Return Image.FromStream(Me.GetType().Assembly.GetManifestResourceStream(String.Format("UltraTrackBar_VB.{0}", resourceName)))
    End Function

    Private Function GetDecrementImage() As Image
        Return GetEmbeddedImage("Decrement.png")
    End Function

    Private Function GetIncrementImage() As Image
        Return GetEmbeddedImage("Increment.png")
    End Function

    Private Function GetThumbImage() As Image
        Return GetEmbeddedImage("ColorThumb.png")
    End Function

    ''' <summary>
    ''' The filters are attached before the values are set, because UpdateColors writes to the
    ''' saturation and brightness filters.
    ''' </summary>
    Private Sub InitializeColorTrackBars()
        'Setting up trackbars
        colorTrackBarDrawFilterHue = New ColorTrackBarDrawFilter(utbHue, ColorTrackBarDrawFilter.ColorProperty.Hue)
        colorTrackBarDrawFilterSaturation = New ColorTrackBarDrawFilter(utbSaturation, ColorTrackBarDrawFilter.ColorProperty.Saturation)
        colorTrackBarDrawFilterBrightness = New ColorTrackBarDrawFilter(utbBrightness, ColorTrackBarDrawFilter.ColorProperty.Brightness)
        utbHue.DrawFilter = colorTrackBarDrawFilterHue
        utbSaturation.DrawFilter = colorTrackBarDrawFilterSaturation
        utbBrightness.DrawFilter = colorTrackBarDrawFilterBrightness
        utbHue.MinValue = 0
        ' Hue runs in degrees from 0 to 359. Saturation and brightness use 0 to 255, and
        ' UpdateColors scales them to 0 through 1.
        utbHue.MaxValue = 359
        utbHue.Value = 0
        utbSaturation.MinValue = 0
        utbSaturation.MaxValue = 255
        utbSaturation.Value = 255
        utbBrightness.MinValue = 0
        utbBrightness.MaxValue = 255
        utbBrightness.Value = 128
        InitializeColorTrackBar(utbHue)
        InitializeColorTrackBar(utbSaturation)
        InitializeColorTrackBar(utbBrightness)
    End Sub

    Private Sub InitializeColorTrackBar(ultraTrackBar As UltraTrackBar)
        ultraTrackBar.ThumbAppearance.Image = GetThumbImage()
        ultraTrackBar.ThumbAppearance.BackColor = Color.Transparent
        ultraTrackBar.TrackThickness = 11
        ultraTrackBar.TickmarkSettingsMinor.Visible = DefaultableBoolean.False
        ultraTrackBar.TrackClickAction = TrackClickAction.SnapToMouse
    End Sub

    Private Sub InitializeScaleTrackbar()
        utbScale.ViewStyle = TrackBarViewStyle.Slider
        ' The 10-pixel small and large changes match the ten-step rounding in
        ' utbScale_ValueObjectChanging.
        utbScale.MinValue = 10
        utbScale.MaxValue = 500
        utbScale.MidpointSettings.Value = 100
        utbScale.MidpointSettings.Visible = DefaultableBoolean.True
        utbScale.SmallChange = 10
        utbScale.LargeChange = 10
        utbScale.Value = 100
    End Sub

    Private Sub InitializeSizingTrackbars()
        'Setting up trackbars
        utbRectWidth.MinValue = 0
        ' The maximum width and height come from the picture box, so the rectangle can never be
        ' larger than the box.
        utbRectWidth.MaxValue = pictureBox1.Width
        utbRectWidth.Value = utbRectWidth.MaxValue
        utbRectHeight.MinValue = 0
        utbRectHeight.MaxValue = pictureBox1.Height
        ' A height value of 0 means full height because GetRectangleHeight inverts the value.
        utbRectHeight.Value = 0
        ' The button images are swapped because decrementing the value makes the rectangle taller.
        utbRectHeight.ButtonSettings.DecrementButtonAppearance.Image = GetIncrementImage()
        utbRectHeight.ButtonSettings.IncrementButtonAppearance.Image = GetDecrementImage()
        InitializeSizingTrackbar(utbRectWidth)
        InitializeSizingTrackbar(utbRectHeight)
    End Sub

    Private Sub InitializeSizingTrackbar(ultraTrackBar As UltraTrackBar)
        ultraTrackBar.TickmarkSettingsMinor.Frequency = 10
        ultraTrackBar.TickmarkSettingsMajor.Visible = DefaultableBoolean.True
        ultraTrackBar.TickmarkSettingsMajor.Frequency = 50
        ultraTrackBar.ButtonSettings.ShowIncrementButtons = DefaultableBoolean.True
        ultraTrackBar.ButtonSettings.ShowMinMaxButtons = DefaultableBoolean.True
    End Sub

    Private Sub UpdateColors()
        Dim h As Integer = utbHue.Value
        Dim s As Single = utbSaturation.Value / 255.0F
        Dim b As Single = utbBrightness.Value / 255.0F
        ' The arguments go in hue, luminance, saturation order, so brightness is passed as
        ' luminance. The starting values 0, 255 and 128 give full saturation with luminance of
        ' about 0.502.
        rectangleColor = XPItemColor.ColorFromHLS(h, b, s)
        ' Giving the saturation and brightness filters the current hue lets their track drawing
        ' follow the chosen hue.
        colorTrackBarDrawFilterBrightness.BaseHue = h
        colorTrackBarDrawFilterSaturation.BaseHue = h
        pictureBox1.Invalidate()
        lblHue.Text = String.Format("{0} = {1}", resourceManager.GetString("Hue"), h)
        ' Saturation and brightness are shown as the scaled fractions, not the raw 0 to 255
        ' trackbar values.
        lblSaturation.Text = String.Format("{0} = {1}", resourceManager.GetString("Saturation"), s)
        lblBrightness.Text = String.Format("{0} = {1}", resourceManager.GetString("Brightness"), b)
    End Sub

    Private Sub UpdateRectangle()
        ' This invalidates the box so the Paint handler redraws with the new size and grid
        ' spacing; the labels then show the values it will use.
        pictureBox1.Invalidate()
        lblRectWidth.Text = String.Format("{0} = {1}", resourceManager.GetString("Rectangle Width"), GetRectangleWidth())
        lblRectHeight.Text = String.Format("{0} = {1}", resourceManager.GetString("Rectangle Height"), GetRectangleHeight())
        lblScale.Text = String.Format("{0} = {1}%", resourceManager.GetString("Scale"), utbScale.Value)
    End Sub
#End Region
End Class
