' Exercises the gradients form end to end: each test builds and shows a fresh frmGradients, sets
' its colour, appearance and gradient-style controls, clicks Apply, and checks either the matching
' appearance on UltraCalendarLook1 or the pixels a calendar view paints. ChooseColor answers the
' modal colour dialog from a WinForms timer, because PerformClick on a colour button does not
' return until that dialog closes. Every test closes its form in a Finally block, so a failing
' assert does not leave windows open for the tests that follow.
Imports Gradients
Imports Infragistics.Win
Imports Xunit

Public Class FrmGradientsTests

    ' Clicks the colour button and answers the colour dialog by clicking one of its base colours.
    Private Shared Sub ChooseColor(form As frmGradients, button As Button, index As Integer)
        ' The timer ticks on the UI thread while the modal dialog runs its own message loop, so
        ' the handler can reach into the dialog once it has opened.
        Dim timer As New Timer() With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   ' The dialog is taken to be any open form other than the test
                                   ' form; until one appears the tick returns early and the timer
                                   ' keeps polling every 200 ms.
                                   Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form)
                                   If dialog Is Nothing Then Return
                                   ' Stopping before filling the boxes keeps a later tick from
                                   ' working on the dialog a second time while its OK click is
                                   ' still being handled.
                                   timer.Stop()
                                   Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
                                   ' Red, green and blue are the last three boxes; each is typed into.
                                   Dim boxes = dialog.Controls.OfType(Of TextBox)().Skip(3).ToList()
                                   ' With index 10 the values typed are red 10, green 245 and blue
                                   ' 128, the colour the colour-button test expects back.
                                   Dim values = {index, 255 - index, 128}
                                   For i = 0 To 2
                                       ' OnKeyPress is protected on Control, so it is called by
                                       ' reflection, raising a key press of the digit 0 on each
                                       ' box before that box's Text is replaced.
                                       GetType(Control).GetMethod("OnKeyPress", flags).Invoke(boxes(i), {New KeyPressEventArgs("0"c)})
                                       boxes(i).Text = values(i).ToString()
                                   Next
                                   ' Single throws unless exactly one button reads OK, so a
                                   ' changed dialog fails the test instead of clicking the wrong
                                   ' button.
                                   dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = "OK").PerformClick()
                               End Sub
        timer.Start()
        Try
            ' PerformClick returns only after the dialog closes; the Finally disposes the timer
            ' even if the click throws.
            button.PerformClick()
        Finally
            timer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Load_ListsTheGradientStylesAndTheAppearances_AndShowsTheStartColors()
        Dim form As New frmGradients()
        Try
            form.Show()
            ' One combo entry per GradientStyle value, and 24 appearance names, the same set the
            ' all-appearances test walks through.
            Assert.Equal([Enum].GetValues(GetType(GradientStyle)).Length, form.cboBackGradientStyle.Items.Count)
            Assert.Equal(24, form.cboAppearance.Items.Count)
            Assert.Equal("ActiveDayAppearance", form.cboAppearance.Text)
            Assert.Equal("White", form.txtColor1.Text)
            Assert.Equal("DarkGray", form.txtColor2.Text)
            Assert.Same(form.UltraCalendarLook1, form.UltraMonthViewMulti1.CalendarLook)
            Assert.Same(form.UltraCalendarInfo1, form.UltraDayView1.CalendarInfo)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ColorButtons_TakeTheColorsChosenInTheDialog()
        Dim form As New frmGradients()
        Try
            form.Show()
            ChooseColor(form, form.cmdColor1, 10)
            ' ColorDialog1 holds only the last chosen colour, so the first pick is saved here
            ' before the second pick overwrites it.
            Dim first = form.ColorDialog1.Color
            Assert.Equal(Color.FromArgb(10, 245, 128).ToArgb(), first.ToArgb())
            Assert.Equal(first.Name, form.txtColor1.Text)
            ChooseColor(form, form.cmdColor2, 200)
            Assert.NotEqual(first.ToArgb(), form.ColorDialog1.Color.ToArgb())
            Assert.Equal(form.ColorDialog1.Color.Name, form.txtColor2.Text)
            ' Apply gives the chosen colours to the appearance.
            form.cmdApply.PerformClick()
            ' Apply gives colour 1 to BackColor and colour 2 to BackColor2 of the selected
            ' appearance, here ActiveDayAppearance, the entry the combo shows on load.
            Assert.Equal(first.ToArgb(), form.UltraCalendarLook1.ActiveDayAppearance.BackColor.ToArgb())
            Assert.Equal(form.ColorDialog1.Color.ToArgb(), form.UltraCalendarLook1.ActiveDayAppearance.BackColor2.ToArgb())
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Apply_GivesThePickedAppearanceTheColorsAndTheGradient()
        Dim form As New frmGradients()
        Try
            form.Show()
            form.cboAppearance.SelectedItem = "WeekHeaderAppearance"
            form.cboBackGradientStyle.SelectedItem = GradientStyle.Vertical
            form.cmdApply.PerformClick()
            Dim look = form.UltraCalendarLook1.WeekHeaderAppearance
            ' No colours were picked, so the start colours White and DarkGray shown on load are
            ' the ones applied.
            Assert.Equal(Color.White, look.BackColor)
            Assert.Equal(Color.DarkGray, look.BackColor2)
            Assert.Equal(GradientStyle.Vertical, look.BackGradientStyle)
            ' Only the picked appearance changes, so DayAppearance must not have taken the
            ' Vertical style.
            Assert.NotEqual(GradientStyle.Vertical, form.UltraCalendarLook1.DayAppearance.BackGradientStyle)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Apply_ReachesEachOfTheTwentyFourAppearances()
        Dim form As New frmGradients()
        Try
            form.Show()
            form.cboBackGradientStyle.SelectedItem = GradientStyle.Circular
            For Each name As String In form.cboAppearance.Items
                form.cboAppearance.SelectedItem = name
                form.cmdApply.PerformClick()
                ' Each combo entry must name an UltraCalendarLook property; for a name with no
                ' such property GetProperty returns Nothing and GetValue then throws, failing the
                ' test.
                Dim appearance = DirectCast(GetType(Infragistics.Win.UltraWinSchedule.UltraCalendarLook).GetProperty(name).GetValue(form.UltraCalendarLook1), Appearance)
                Assert.Equal(GradientStyle.Circular, appearance.BackGradientStyle)
            Next
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ApplyDayAppearance_PaintsTheMonthAndWeekDaysWithTheGradient()
        Dim form As New frmGradients()
        Try
            form.Show()
            ' Index 250 gives red 250, green 5 and blue 128, so the top of a day cell has to read
            ' strongly red with little green.
            ChooseColor(form, form.cmdColor1, 250)
            form.cboAppearance.Text = "DayAppearance"
            form.cboBackGradientStyle.SelectedItem = GradientStyle.Vertical
            form.cmdApply.PerformClick()
            ' Today is active and selected, and it stands in the first column on a Sunday.
            form.UltraCalendarInfo1.ActiveDay = Nothing
            form.UltraCalendarInfo1.SelectedDateRanges.Clear()
            For Each view As Control In New Control() {form.UltraMonthViewSingle1, form.UltraWeekView1}
                Using picture As New Bitmap(view.ClientSize.Width, view.ClientSize.Height)
                    Using g = Graphics.FromImage(picture)
                        ' OnPaint is protected, so it is invoked by reflection to paint the view's
                        ' client area straight into the bitmap's Graphics.
                        GetType(Control).GetMethod("OnPaint", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(view, {New PaintEventArgs(g, view.ClientRectangle)})
                    End Using
                    ' The first day's cell: its colour at the top, DarkGray at the bottom.
                    Dim x = view.ClientSize.Width \ 7 - 4
                    ' The week view is sampled three pixels above its client bottom; the month
                    ' view assumes a 20-pixel header over six week rows, so a client height of 200
                    ' gives 20 + 180 \ 6 - 3 = 47.
                    Dim bottom = If(view Is form.UltraWeekView1, view.ClientSize.Height - 3, 20 + (view.ClientSize.Height - 20) \ 6 - 3)
                    Dim top = picture.GetPixel(x, 22), low = picture.GetPixel(x, bottom)
                    ' The second argument puts the sampled colour into the failure message.
                    Assert.True(top.R > 200 AndAlso top.G < 60, top.ToString())
                    ' A tolerance of 25 on red and green allows for the blend not quite reaching
                    ' DarkGray at the sampled row.
                    Assert.True(Math.Abs(CInt(low.R) - Color.DarkGray.R) < 25 AndAlso Math.Abs(CInt(low.G) - Color.DarkGray.G) < 25, low.ToString())
                End Using
            Next
        Finally
            form.Close()
        End Try
    End Sub

End Class
