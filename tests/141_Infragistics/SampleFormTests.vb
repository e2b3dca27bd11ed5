' Tests the rectangle sample form, whose track bars set a rectangle's width, height, hue,
' saturation and scale, with labels that echo each value. F finds a control by name anywhere in
' the form, and exactly one must match. Invoke calls UltraTrackBar's protected event methods so
' that key steps, track presses and scroll reports reach the form's handlers as user input would.
' CenterColor renders the picture box into a bitmap to read the colour actually drawn. Each test
' disposes its form through Using.
Imports System.Reflection
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Samples
Imports Xunit

Public Class SampleFormTests

    Private Shared Function F(Of T As Control)(form As Form, name As String) As T
        ' Single throws when the name matches no control or several.
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ' A step of the keyboard (as the increment and decrement buttons step), as the user does it.
    Private Shared Sub PressKey(trackBar As UltraTrackBar, key As Keys)
        ' A Right or Left key moves the thumb one step, which the scale tests expect to snap to
        ' tens.
        Invoke(trackBar, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    ' A click on the track: the value jumps, then the track bar reports the scroll.
    Private Shared Sub ClickTrack(trackBar As UltraTrackBar, newValue As Integer)
        ' The mouse events at (0, 0) only frame the change. The value is set directly, then
        ' OnScroll reports it as a user scroll would.
        Invoke(trackBar, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        trackBar.Value = newValue
        Invoke(trackBar, "OnScroll", EventArgs.Empty)
        Invoke(trackBar, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    Private Shared Sub Invoke(target As Object, method As String, arg As Object)
        GetType(UltraTrackBar).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {arg})
    End Sub

    Private Shared Function CenterColor(form As SampleForm) As Color
        ' The bitmap is the picture box's size, and DrawToBitmap renders the control's current
        ' image into it.
        Using bitmap As New Bitmap(F(Of PictureBox)(form, "pictureBox1").Width, F(Of PictureBox)(form, "pictureBox1").Height)
            F(Of PictureBox)(form, "pictureBox1").DrawToBitmap(bitmap, New Rectangle(Point.Empty, bitmap.Size))
            ' Between two lines of the 10-pixel checkering.
            Return bitmap.GetPixel(F(Of PictureBox)(form, "pictureBox1").Width \ 2 + 5, F(Of PictureBox)(form, "pictureBox1").Height \ 2 + 5)
        End Using
    End Function

    <Fact>
    Public Sub Load_ShowsTheWholeRectangleAndItsStartingColour()
        Using form As New SampleForm()
            form.Show()
            ' At load both labels equal the picture box's size, so the rectangle starts out
            ' filling the whole box.
            Assert.Equal("Rectangle Width = " & F(Of PictureBox)(form, "pictureBox1").Width, F(Of Control)(form, "lblRectWidth").Text)
            Assert.Equal("Rectangle Height = " & F(Of PictureBox)(form, "pictureBox1").Height, F(Of Control)(form, "lblRectHeight").Text)
            Assert.Equal("Scale = 100%", F(Of Control)(form, "lblScale").Text)
            Assert.Equal("Hue = 0", F(Of Control)(form, "lblHue").Text)
            Dim c = CenterColor(form)
            ' Hue 0 should be close to pure red, within 5 per channel. The colour is printed if
            ' the check fails.
            Assert.True(c.R > 250 AndAlso c.G < 5 AndAlso c.B < 5, c.ToString())
        End Using
    End Sub

    <Fact>
    Public Sub SizeTrackBars_SetWidth_AndHeightTheInvertedWay()
        Using form As New SampleForm()
            form.Show()
            F(Of UltraTrackBar)(form, "utbRectWidth").Value = 120
            F(Of UltraTrackBar)(form, "utbRectHeight").Value = 50
            Assert.Equal("Rectangle Width = 120", F(Of Control)(form, "lblRectWidth").Text)
            ' The height bar runs inverted: a value of 50 in a box 200 pixels high gives a height
            ' of 150.
            Assert.Equal("Rectangle Height = " & (F(Of PictureBox)(form, "pictureBox1").Height - 50), F(Of Control)(form, "lblRectHeight").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ColourTrackBars_SetTheRectanglesColour()
        Using form As New SampleForm()
            form.Show()
            F(Of UltraTrackBar)(form, "utbHue").Value = 120
            Dim c = CenterColor(form)
            ' Hue 120 should draw close to pure green.
            Assert.True(c.G > 250 AndAlso c.R < 5 AndAlso c.B < 5, c.ToString())
            F(Of UltraTrackBar)(form, "utbSaturation").Value = 0
            c = CenterColor(form)
            ' Saturation 0 removes the hue, leaving a grey with equal channels.
            Assert.True(c.R = c.G AndAlso c.G = c.B, c.ToString())
            Assert.Equal("Saturation = 0", F(Of Control)(form, "lblSaturation").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ColourTrackBars_TakeAClickOnTheTrack()
        Using form As New SampleForm()
            form.Show()
            Dim hue = F(Of UltraTrackBar)(form, "utbHue")
            ' A press in the middle of the track moves the thumb there (the thumb starts at the left end).
            Invoke(hue, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, hue.Width \ 2, hue.Height \ 2, 0))
            Invoke(hue, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, hue.Width \ 2, hue.Height \ 2, 0))
            ' The range is loose because the value under a given pixel depends on how the track
            ' lays itself out. The label must show whatever value the press gave.
            Assert.InRange(hue.Value, 130, 230)
            Assert.Equal("Hue = " & hue.Value, F(Of Control)(form, "lblHue").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ScaleSteps_SnapToTens()
        Using form As New SampleForm()
            form.Show()
            Dim scale = F(Of UltraTrackBar)(form, "utbScale")
            scale.Value = 123
            PressKey(scale, Keys.Right)
            ' From 123 a Right step lands on 140, then on 150. A value off the grid of tens goes
            ' one ten past the nearest multiple in the step's direction.
            Assert.Equal(140, scale.Value)
            PressKey(scale, Keys.Right)
            Assert.Equal(150, scale.Value)
            scale.Value = 123
            PressKey(scale, Keys.Left)
            ' A Left step from 123 likewise passes 120 and lands on 110, and the label follows.
            Assert.Equal(110, scale.Value)
            Assert.Equal("Scale = 110%", F(Of Control)(form, "lblScale").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ScaleClickNearTheMidpoint_SnapsTo100_ButNotFurtherOut()
        Using form As New SampleForm()
            form.Show()
            Dim scale = F(Of UltraTrackBar)(form, "utbScale")
            scale.Value = 300
            ClickTrack(scale, 135)
            ' A click landing on 135 snaps to 100, while 150 is far enough away to stay where it
            ' landed.
            Assert.Equal(100, scale.Value)
            ClickTrack(scale, 150)
            Assert.Equal(150, scale.Value)
        End Using
    End Sub

End Class
