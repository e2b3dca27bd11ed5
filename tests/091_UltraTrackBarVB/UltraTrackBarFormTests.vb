' Tests the track bar sample, where track bars set the width, height, scale and colour of a
' rectangle drawn in pictureBox1, and labels echo each value. Helpers drive a track bar as a user
' would by invoking its protected key and mouse handlers through reflection. CenterColor reads the
' drawn colour back from a bitmap of the picture box. The tests cover scale snapping to tens and
' to 100, the size bars' end and step buttons, dragging the hue thumb and the colour draw filter.
Imports System.Reflection
Imports Infragistics.Win.UltraWinEditors
Imports UltraTrackBar_VB
Imports Xunit

Public Class UltraTrackBarFormTests

    ''' <summary>
    ''' Single throws unless exactly one control anywhere on the form has this name.
    ''' </summary>
    Private Shared Function F(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ' A step of the keyboard (as the increment and decrement buttons step), as the user does it.
    Private Shared Sub PressKey(trackBar As UltraTrackBar, key As Keys)
        Invoke(trackBar, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    ' A click on the track: the value jumps, then the track bar reports the scroll.
    Private Shared Sub ClickTrack(trackBar As UltraTrackBar, newValue As Integer)
        Invoke(trackBar, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        ' Value is set between the press and the scroll notification, the order that a click on
        ' the track produces.
        trackBar.Value = newValue
        Invoke(trackBar, "OnScroll", EventArgs.Empty)
        Invoke(trackBar, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    ' The left button pressed, moved or released at a point of the track bar.
    Private Shared Sub Mouse(trackBar As UltraTrackBar, method As String, x As Integer, y As Integer)
        Invoke(trackBar, method, New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    Private Shared Sub Invoke(target As Object, method As String, arg As Object)
        ' GetMethod looks the name up on UltraTrackBar with non-public instance binding, and if it
        ' returns Nothing the Invoke call throws a NullReferenceException.
        GetType(UltraTrackBar).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {arg})
    End Sub

    Private Shared Function CenterColor(form As UltraTrackBarForm) As Color
        ' The bitmap matches the picture box's size, so DrawToBitmap renders it at full scale.
        Using bitmap As New Bitmap(F(Of PictureBox)(form, "pictureBox1").Width, F(Of PictureBox)(form, "pictureBox1").Height)
            F(Of PictureBox)(form, "pictureBox1").DrawToBitmap(bitmap, New Rectangle(Point.Empty, bitmap.Size))
            ' Between two lines of the 10-pixel checkering.
            Return bitmap.GetPixel(F(Of PictureBox)(form, "pictureBox1").Width \ 2 + 5, F(Of PictureBox)(form, "pictureBox1").Height \ 2 + 5)
        End Using
    End Function

    <Fact>
    Public Sub Load_ShowsTheWholeRectangleAndItsStartingColour()
        Using form As New UltraTrackBarForm()
            form.Show()
            ' At load the rectangle spans the full width and height of the picture box.
            Assert.Equal("Rectangle Width = " & F(Of PictureBox)(form, "pictureBox1").Width, F(Of Control)(form, "lblRectWidth").Text)
            Assert.Equal("Rectangle Height = " & F(Of PictureBox)(form, "pictureBox1").Height, F(Of Control)(form, "lblRectHeight").Text)
            Assert.Equal("Scale = 100%", F(Of Control)(form, "lblScale").Text)
            Assert.Equal("Hue = 0", F(Of Control)(form, "lblHue").Text)
            Dim c = CenterColor(form)
            ' Hue 0 must give near-pure red, and the colour is printed as the failure message.
            Assert.True(c.R > 250 AndAlso c.G < 5 AndAlso c.B < 5, c.ToString())
        End Using
    End Sub

    <Fact>
    Public Sub SizeTrackBars_SetWidth_AndHeightTheInvertedWay()
        Using form As New UltraTrackBarForm()
            form.Show()
            F(Of UltraTrackBar)(form, "utbRectWidth").Value = 120
            F(Of UltraTrackBar)(form, "utbRectHeight").Value = 50
            Assert.Equal("Rectangle Width = 120", F(Of Control)(form, "lblRectWidth").Text)
            ' Height runs inverted: the label shows the picture box height minus the value, so 50
            ' on a 200-pixel box reads 150.
            Assert.Equal("Rectangle Height = " & (F(Of PictureBox)(form, "pictureBox1").Height - 50), F(Of Control)(form, "lblRectHeight").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ColourTrackBars_SetTheRectanglesColour()
        Using form As New UltraTrackBarForm()
            form.Show()
            F(Of UltraTrackBar)(form, "utbHue").Value = 120
            Dim c = CenterColor(form)
            Assert.True(c.G > 250 AndAlso c.R < 5 AndAlso c.B < 5, c.ToString())
            F(Of UltraTrackBar)(form, "utbSaturation").Value = 0
            c = CenterColor(form)
            ' Zero saturation gives a grey, where red, green and blue are equal.
            Assert.True(c.R = c.G AndAlso c.G = c.B, c.ToString())
            Assert.Equal("Saturation = 0", F(Of Control)(form, "lblSaturation").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ScaleSteps_SnapToTens()
        Using form As New UltraTrackBarForm()
            form.Show()
            Dim scale = F(Of UltraTrackBar)(form, "utbScale")
            ' From 123 a right step gives 140 and the next one 150, and from 123 a left step gives
            ' 110, so every step ends on a multiple of ten.
            scale.Value = 123
            PressKey(scale, Keys.Right)
            Assert.Equal(140, scale.Value)
            PressKey(scale, Keys.Right)
            Assert.Equal(150, scale.Value)
            scale.Value = 123
            PressKey(scale, Keys.Left)
            Assert.Equal(110, scale.Value)
            Assert.Equal("Scale = 110%", F(Of Control)(form, "lblScale").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ScaleClickNearTheMidpoint_SnapsTo100_ButNotFurtherOut()
        Using form As New UltraTrackBarForm()
            form.Show()
            Dim scale = F(Of UltraTrackBar)(form, "utbScale")
            scale.Value = 300
            ' From 300, landing at 135 snaps to 100, while 150 lies outside the snap range and is
            ' kept.
            ClickTrack(scale, 135)
            Assert.Equal(100, scale.Value)
            ClickTrack(scale, 150)
            Assert.Equal(150, scale.Value)
        End Using
    End Sub

    <Fact>
    Public Sub SizeButtons_GoToTheEnds_AndStepByOne()
        Using form As New UltraTrackBarForm()
            form.Show()
            Dim width = F(Of UltraTrackBar)(form, "utbRectWidth")
            ' The buttons sit on the track's line, above the tick marks: min and decrement at the
            ' left end, increment and max at the right.
            Dim y As Integer = (width.Height - 6) \ 2
            ' x = 3 hits the min button and width - 25 the increment button, which gives the
            ' minimum plus one, shown as 1, and then width - 3 hits the max button.
            For Each x As Integer In New Integer() {3, width.Width - 25}
                Mouse(width, "OnMouseDown", x, y)
                Mouse(width, "OnMouseUp", x, y)
            Next
            Assert.Equal("Rectangle Width = 1", F(Of Control)(form, "lblRectWidth").Text)
            Mouse(width, "OnMouseDown", width.Width - 3, y)
            Mouse(width, "OnMouseUp", width.Width - 3, y)
            Assert.Equal("Rectangle Width = " & width.MaxValue, F(Of Control)(form, "lblRectWidth").Text)
        End Using
    End Sub

    <Fact>
    Public Sub HueThumb_DraggedToTheMiddle_GivesAMiddleHue()
        Using form As New UltraTrackBarForm()
            form.Show()
            Dim hue = F(Of UltraTrackBar)(form, "utbHue")
            Dim y As Integer = (hue.Height - 6) \ 2
            ' At hue 0 the thumb is at the track's left end.
            Mouse(hue, "OnMouseDown", 6, y)
            ' Pressing at x = 6 grabs the thumb, and moving to half the width drags it to roughly
            ' the middle of the range, expected between 170 and 190.
            Mouse(hue, "OnMouseMove", hue.Width \ 2, y)
            Mouse(hue, "OnMouseUp", hue.Width \ 2, y)
            Assert.InRange(hue.Value, 170, 190)
            Assert.Equal("Hue = " & hue.Value, F(Of Control)(form, "lblHue").Text)
        End Using
    End Sub

    <Fact>
    Public Sub HueTrack_ShowsTheColourOfEachValue()
        Using form As New UltraTrackBarForm()
            form.Show()
            Dim hue = F(Of UltraTrackBar)(form, "utbHue")
            Using bitmap As New Bitmap(hue.Width, hue.Height)
                hue.DrawToBitmap(bitmap, New Rectangle(Point.Empty, bitmap.Size))
                ' A third along the track lies about hue 120: green.
                Dim c = bitmap.GetPixel(hue.Width \ 3, (hue.Height - 6) \ 2)
                ' Loose bounds accept any strongly green pixel rather than one exact colour.
                Assert.True(c.G > 200 AndAlso c.R < 100 AndAlso c.B < 100, c.ToString())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ColorDrawFilter_GivesTheColourOfAValue_AndRejectsABadHue()
        Using form As New UltraTrackBarForm()
            ' The form is not shown; the filter is built directly on the brightness bar with a
            ' base hue of 240.
            Dim filter As New ColorTrackBarDrawFilter(F(Of UltraTrackBar)(form, "utbBrightness"), ColorTrackBarDrawFilter.ColorProperty.Brightness, 240)
            ' Colours are compared by ARGB value, so alpha must match as well.
            Assert.Equal(Color.FromArgb(1, 1, 255).ToArgb(), filter.GetColorFromValue(128).ToArgb())
            ' Setting hue 360 throws, and the earlier base hue of 240 is kept.
            Assert.Throws(Of ArgumentOutOfRangeException)(Sub() filter.BaseHue = 360)
            Assert.Equal(240, filter.BaseHue)
        End Using
    End Sub

    <Fact>
    Public Sub ScaleStepFromAHighOnesDigit_LandsOnTheNextTen()
        Using form As New UltraTrackBarForm()
            form.Show()
            Dim scale = F(Of UltraTrackBar)(form, "utbScale")
            ' A right step from 127 lands on 140, the same place as a step from 123.
            scale.Value = 127
            PressKey(scale, Keys.Right)
            Assert.Equal(140, scale.Value)
        End Using
    End Sub

End Class
