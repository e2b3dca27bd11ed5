' Tests the progress bar sample form. Run shows it, runs one test against it and closes it. Each
' test changes a control on the form and checks that the horizontal and vertical bars, or the
' auto-run timer, follow. One test renders the bars to bitmaps and samples pixels to see how far
' the fill reaches and whether the label is drawn. The tick test calls the timer's protected
' OnTick by reflection, so the form's tick handler runs once per call without waiting on the
' timer.
Imports System.Reflection
Imports Infragistics.Win
Imports UltraProgressBar_VB
Imports Xunit

Public Class Form1Tests

    Private Shared Sub Run(test As Action(Of Form1))
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            test(form)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_FillsTheStyleListAndTiesTheTrackBarToTheBars()
        Run(Sub(form)
                ' Load leaves the style combo on Default and gives the track bar the bar's
                ' maximum, so one track value maps to one bar value.
                Assert.Equal(Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Default, form.comboBoxStyle.SelectedItem)
                Assert.Equal(form.ultraProgressBarHorizontal.Maximum, form.trackBarValue.Maximum)
                Assert.Equal(Color.Aquamarine, form.ultraProgressBarVertical.FillAppearance.BackColor2)
                ' One track bar value moves both bars to the same value.
                form.trackBarValue.Value = 40
                Assert.Equal(40, form.ultraProgressBarHorizontal.Value)
                Assert.Equal(40, form.ultraProgressBarVertical.Value)
            End Sub)
    End Sub

    ''' <summary>The bar as drawn on screen.</summary>
    Private Shared Function Drawn(bar As Control) As Bitmap
        ' The bitmap covers the whole control, and the caller must dispose it, as the Using blocks
        ' here do.
        Dim image As New Bitmap(bar.Width, bar.Height)
        bar.DrawToBitmap(image, New Rectangle(Point.Empty, bar.Size))
        Return image
    End Function

    <Fact>
    Public Sub TrackBarValue_FillsBothBarsThatFar_UnderTheLabel()
        Run(Sub(form)
                form.trackBarValue.Value = 50
                ' Fill pixels are expected in the system highlight colour and are compared as ARGB
                ' integers, because Color equality also compares names.
                Dim fill = SystemColors.Highlight.ToArgb()
                Using horizontal = Drawn(form.ultraProgressBarHorizontal), vertical = Drawn(form.ultraProgressBarVertical)
                    ' At 50 the horizontal bar fills from the left: a pixel a quarter of the way
                    ' across on row 3 is fill, and one three quarters across is not.
                    Assert.Equal(fill, horizontal.GetPixel(horizontal.Width \ 4, 3).ToArgb())
                    Assert.NotEqual(fill, horizontal.GetPixel(horizontal.Width * 3 \ 4, 3).ToArgb())
                    ' The vertical bar fills from the bottom, so a pixel three quarters down is
                    ' fill and one a quarter down is not.
                    Assert.Equal(fill, vertical.GetPixel(3, vertical.Height * 3 \ 4).ToArgb())
                    Assert.NotEqual(fill, vertical.GetPixel(3, vertical.Height \ 4).ToArgb())
                End Using
                ' The label ("50%") is drawn in the middle of the bar while it is shown.
                Dim middle = Function() As Integer
                                 Using image = Drawn(form.ultraProgressBarHorizontal)
                                     ' Counts the pixels on the middle row that are neither fill
                                     ' nor the bar's back colour, skipping 2 pixels at each end; a
                                     ' 100-pixel-wide bar is scanned from x 2 to 97.
                                     Return Enumerable.Range(2, image.Width - 4).Count(Function(x) image.GetPixel(x, image.Height \ 2).ToArgb() <> fill AndAlso image.GetPixel(x, image.Height \ 2).ToArgb() <> form.ultraProgressBarHorizontal.BackColor.ToArgb())
                                 End Using
                             End Function
                Assert.True(middle() > 0)
                form.checkBoxLabel.Checked = False
                ' With the label hidden, no such pixels are left.
                Assert.Equal(0, middle())
            End Sub)
    End Sub

    <Fact>
    Public Sub FormatCombo_AndLabelCheck_SetTheBarsLabel()
        Run(Sub(form)
                form.comboBoxFormats.SelectedIndex = 1
                ' The chosen format's text becomes the Text of both bars.
                Assert.Equal(form.comboBoxFormats.Text, form.ultraProgressBarHorizontal.Text)
                Assert.Equal(form.comboBoxFormats.Text, form.ultraProgressBarVertical.Text)
                form.checkBoxLabel.Checked = False
                Assert.False(form.ultraProgressBarHorizontal.TextVisible)
                Assert.False(form.ultraProgressBarVertical.TextVisible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Gradient_RunsAcrossEachBarAndFillsYellow()
        Run(Sub(form)
                form.checkBoxGradient.Checked = True
                ' Each bar's gradient runs across its direction of fill: vertical on the
                ' horizontal bar, horizontal on the vertical one, with yellow as the fill fore
                ' colour; unchecking sets them back to None and Empty.
                Assert.Equal(GradientStyle.Vertical, form.ultraProgressBarHorizontal.FillAppearance.BackGradientStyle)
                Assert.Equal(GradientStyle.Horizontal, form.ultraProgressBarVertical.FillAppearance.BackGradientStyle)
                Assert.Equal(Color.Yellow, form.ultraProgressBarHorizontal.FillAppearance.ForeColor)
                form.checkBoxGradient.Checked = False
                Assert.Equal(GradientStyle.None, form.ultraProgressBarHorizontal.FillAppearance.BackGradientStyle)
                Assert.Equal(Color.Empty, form.ultraProgressBarHorizontal.FillAppearance.ForeColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub BackgroundImage_LoadsTheEmbeddedImagesAndTakesPrecedenceOverGradient()
        Run(Sub(form)
                form.checkBoxBackgroundImage.Checked = True
                Assert.NotNull(form.ultraProgressBarHorizontal.FillAppearance.ImageBackground)
                Assert.NotNull(form.ultraProgressBarVertical.FillAppearance.ImageBackground)
                ' Gradient is turned on while the images are loaded, and the vertical bar's fill
                ' fore colour is then violet.
                form.checkBoxGradient.Checked = True
                Assert.Equal(Color.Violet, form.ultraProgressBarVertical.FillAppearance.ForeColor)
                form.checkBoxBackgroundImage.Checked = False
                Assert.Null(form.ultraProgressBarHorizontal.FillAppearance.ImageBackground)
            End Sub)
    End Sub

    <Fact>
    Public Sub Themes_SetUseOsThemesOnBothBars()
        Run(Sub(form)
                ' Checked gives True on the bars and Unchecked gives False.
                form.checkBoxThemes.CheckState = CheckState.Checked
                Assert.Equal(DefaultableBoolean.True, form.ultraProgressBarHorizontal.UseOsThemes)
                form.checkBoxThemes.CheckState = CheckState.Unchecked
                Assert.Equal(DefaultableBoolean.False, form.ultraProgressBarVertical.UseOsThemes)
            End Sub)
    End Sub

    <Fact>
    Public Sub SpeedAndStep_SetTheTimerIntervalAndTheBarsStep()
        Run(Sub(form)
                form.numericUpDownSpeed.Value = 100
                ' The interval is 110 minus the speed, so a speed of 100 gives 10.
                Assert.Equal(10, form.timerAutoRun.Interval)
                form.numericUpDownStep.Value = 6
                Assert.Equal(6, form.ultraProgressBarHorizontal.Step)
                Assert.Equal(6, form.ultraProgressBarVertical.Step)
            End Sub)
    End Sub

    <Fact>
    Public Sub AutoRun_StartsTheTimerAndEachTickBouncesAtTheEnds()
        Run(Sub(form)
                ' Checking auto-run enables the timer and unchecking disables it; the ticks below
                ' are raised by hand while the timer is stopped.
                form.checkBoxAutoRun.Checked = True
                Assert.True(form.timerAutoRun.Enabled)
                form.checkBoxAutoRun.Checked = False
                Assert.False(form.timerAutoRun.Enabled)

                Dim onTick = GetType(Timer).GetMethod("OnTick", BindingFlags.Instance Or BindingFlags.NonPublic)
                form.numericUpDownStep.Value = 5
                ' Starting at the maximum makes the first tick bounce: the step turns to -5 and
                ' the value drops to the maximum minus 5.
                form.ultraProgressBarHorizontal.Value = form.ultraProgressBarHorizontal.Maximum
                onTick.Invoke(form.timerAutoRun, New Object() {EventArgs.Empty})
                Assert.Equal(-5, form.ultraProgressBarHorizontal.Step)
                Assert.Equal(form.ultraProgressBarHorizontal.Maximum - 5, form.ultraProgressBarHorizontal.Value)
                ' The vertical bar takes the horizontal bar's value on each tick.
                Assert.Equal(form.ultraProgressBarHorizontal.Value, form.ultraProgressBarVertical.Value)
                onTick.Invoke(form.timerAutoRun, New Object() {EventArgs.Empty})
                ' The second tick keeps the negative step and goes down another 5, to the maximum
                ' minus 10.
                Assert.Equal(form.ultraProgressBarHorizontal.Maximum - 10, form.ultraProgressBarHorizontal.Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub Load_TakesTheStepAndDelayFromTheirControls()
        Run(Sub(form)
                ' Load's starting values follow the same rules: the interval is 110 minus the
                ' speed, and both bars' steps equal the step control.
                Assert.Equal(110 - CInt(form.numericUpDownSpeed.Value), form.timerAutoRun.Interval)
                Assert.Equal(CInt(form.numericUpDownStep.Value), form.ultraProgressBarHorizontal.Step)
                Assert.Equal(CInt(form.numericUpDownStep.Value), form.ultraProgressBarVertical.Step)
            End Sub)
    End Sub

End Class
