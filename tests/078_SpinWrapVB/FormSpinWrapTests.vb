' Drives FormSpinWrap through its limit editors, spin-wrap check boxes, expandable group box, and
' spin and calendar controls, checking that each change reaches the target editor's limits and
' value. Mouse and key input go through protected handlers by reflection. The calendar drop-down
' test instead waits for the pop-up and reads real screen pixels, so it needs a visible desktop
' with nothing covering the form.
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinMaskedEdit
Imports SpinWrap_VB
Imports Xunit

Public Class FormSpinWrapTests

    Private Shared Function F(Of T As Control)(form As Form, name As String) As T
        ' Find with True searches every nested container. Single throws on zero or duplicate
        ' names, and DirectCast throws if the control is not a T.
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_SetsTheLimits_ShowsThem_AndWrapsEveryEditor()
        Using form As New FormSpinWrap()
            form.Show()
            ' The expected texts come from the same formatting calls, so the test follows the
            ' current culture's decimal and currency symbols.
            Assert.Equal((10.15).ToString("f"), F(Of Label)(form, "lblMinUltraNumericEditor").Text)
            Assert.Equal((10.3).ToString("f"), F(Of Label)(form, "lblMaxUltraNumericEditor").Text)
            Assert.Equal((9.5D).ToString("c"), F(Of Label)(form, "lblMaxUltraCurrencyEditor").Text)
            Assert.Equal(New Date(2000, 6, 1).ToShortDateString(), F(Of Label)(form, "lblMinUltraCalendarCombo").Text)
            Assert.True(form.ultraNumericEditor1.SpinWrap)
            Assert.True(form.ultraCalendarCombo1.SpinWrap)
            Assert.Equal(10.2, form.ultraNumericEditor1.Value)
        End Using
    End Sub

    <Fact>
    Public Sub NumericLimitEditors_MoveTheLimits_AndPullTheValueInside()
        Using form As New FormSpinWrap()
            form.Show()
            ' Raising the minimum to 10.25, above the starting 10.2, moves the value up to it. The
            ' limit is compared as a Decimal and the value as a Double.
            F(Of UltraNumericEditor)(form, "ultraNumericEditorMin").Value = 10.25
            Assert.Equal(10.25D, form.ultraNumericEditor1.MinValue)
            Assert.Equal(10.25, form.ultraNumericEditor1.Value)
            Assert.Equal((10.25).ToString("f"), F(Of Label)(form, "lblMinUltraNumericEditor").Text)
            F(Of UltraNumericEditor)(form, "ultraNumericEditorMax").Value = 10.28
            Assert.Equal(10.28D, form.ultraNumericEditor1.MaxValue)
            Assert.Equal(10.25, form.ultraNumericEditor1.Value)
        End Using
    End Sub

    <Fact>
    Public Sub CurrencyMaximumBelowTheMinimum_IsRaisedToTheMinimum()
        Using form As New FormSpinWrap()
            form.Show()
            Dim max = F(Of UltraCurrencyEditor)(form, "ultraCurrencyEditorMax")
            ' A maximum set below the current amount pulls the amount down to 9.1.
            max.Value = 9.1D
            Assert.Equal(9.1D, form.ultraCurrencyEditor1.MaxValue)
            Assert.Equal(9.1D, form.ultraCurrencyEditor1.Value)
            ' 8 lies below the currency minimum, so the max editor itself is raised to 9 and the
            ' target's limit follows it.
            max.Value = 8D
            Assert.Equal(9D, max.Value)
            Assert.Equal(9D, form.ultraCurrencyEditor1.MaxValue)
        End Using
    End Sub

    <Fact>
    Public Sub DateLimitEditors_MoveTheDateLimits_OfTheDateEditorsAndTheCalendar()
        Using form As New FormSpinWrap()
            form.Show()
            Dim future As New Date(2040, 1, 1)
            ' A minimum past the current value drags the value forward, for the date editor and
            ' the masked editor alike.
            F(Of UltraDateTimeEditor)(form, "ultraDateTimeEditorMin").Value = future
            Assert.Equal(future, form.ultraDateTimeEditor1.MinDate)
            Assert.Equal(future, CDate(form.ultraDateTimeEditor1.Value))
            F(Of UltraDateTimeEditor)(form, "maskedEditMin").Value = future
            Assert.Equal(future, CDate(form.ultraMaskedEdit1.MinValue))
            Assert.Equal(future, CDate(form.ultraMaskedEdit1.Value))
            ' The calendar combo's upper limit lives on the shared calendar info, and the combo's
            ' value is clamped to it.
            F(Of UltraDateTimeEditor)(form, "calendarComboMax").Value = New Date(2010, 1, 1)
            Assert.Equal(New Date(2010, 1, 1), form.ultraCalendarInfo1.MaxDate)
            Assert.Equal(New Date(2010, 1, 1), CDate(form.ultraCalendarCombo1.Value))
        End Using
    End Sub

    <Fact>
    Public Sub SpinWrapCheckBoxes_TurnWrappingOffForTheirEditor()
        Using form As New FormSpinWrap()
            form.Show()
            F(Of UltraCheckEditor)(form, "ckUltraNumericEditor").Checked = False
            F(Of UltraCheckEditor)(form, "ckUltraCalendarCombo").Checked = False
            Assert.False(form.ultraNumericEditor1.SpinWrap)
            Assert.False(form.ultraCalendarCombo1.SpinWrap)
            Assert.True(form.ultraCurrencyEditor1.SpinWrap)
        End Using
    End Sub

    <Fact>
    Public Sub SpinningPastTheMaximum_WrapsToTheMinimum_OnlyWithSpinWrap()
        Using form As New FormSpinWrap()
            form.Show()
            Dim editor = form.ultraNumericEditor1
            ' With a step of 0.1 from 10.2, the first Up reaches the maximum 10.3, and the second
            ' would pass it, so it wraps to the minimum 10.15.
            editor.Increment = 0.1D
            editor.UpButton()
            Assert.Equal(10.3, editor.Value)
            editor.UpButton()
            Assert.Equal(10.15, editor.Value)
            F(Of UltraCheckEditor)(form, "ckUltraNumericEditor").Checked = False
            ' With wrapping off, Down at the minimum stays at 10.15 instead of wrapping to the
            ' maximum.
            editor.DownButton()
            Assert.Equal(10.15, editor.Value)
        End Using
    End Sub

    <Fact>
    Public Sub ExpansionIndicatorClick_ShowsTheLimitEditors()
        Using form As New FormSpinWrap()
            form.Show()
            Dim box = F(Of Infragistics.Win.Misc.UltraExpandableGroupBox)(form, "ultraExpandableGroupBox1")
            Dim collapsed = box.Height
            Assert.False(F(Of UltraNumericEditor)(form, "ultraNumericEditorMin").Visible)
            ' The click lands 14 pixels in from the right edge and 6 down, on the header's
            ' expansion indicator, and goes through the box's own handler.
            box.GetType().GetMethod("OnMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, New Object() {New MouseEventArgs(MouseButtons.Left, 1, box.Width - 14, 6, 0)})
            Assert.True(box.Expanded)
            Assert.True(box.Height > collapsed)
            Assert.True(F(Of UltraNumericEditor)(form, "ultraNumericEditorMin").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub CalendarComboSpinUp_AtTheLastDate_WrapsToTheFirst()
        Using form As New FormSpinWrap()
            form.Show()
            Dim combo = form.ultraCalendarCombo1
            ' A date with its time of day (the form starts at Date.Now) still reaches the last day before it wraps.
            combo.Value = New Date(2050, 8, 14, 14, 30, 0)
            ' Single assumes the combo hosts exactly one child control, taken to be its spin
            ' arrows.
            Dim upArrow = combo.Controls.Cast(Of Control)().Single()
            Dim press = upArrow.GetType().GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            ' A press at y = 1 spins up. From the afternoon of the day before the last date, one
            ' press lands on the last date at midnight, and a second press wraps to the first
            ' date.
            press.Invoke(upArrow, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 5, 1, 0)})
            Assert.Equal(New Date(2050, 8, 15), CDate(combo.Value))
            press.Invoke(upArrow, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 5, 1, 0)})
            Assert.Equal(New Date(2000, 6, 1), CDate(combo.Value))
        End Using
    End Sub

    <Fact>
    Public Sub CalendarComboDateTypedPastTheCalendarsLastDate_IsHeldAtIt()
        Using form As New FormSpinWrap()
            form.Show()
            ' The picker's own change, as typing the year 2051 makes it.
            DirectCast(form.ultraCalendarCombo1, DateTimePicker).Value = New Date(2051, 12, 17)
            Assert.Equal(New Date(2050, 8, 15), CDate(form.ultraCalendarCombo1.Value))
        End Using
    End Sub

    <Fact>
    Public Sub MaskedEditTyping_FillsTheDateMask_AndRefusesWhatItsPlacesDontTake()
        Using form As New FormSpinWrap()
            form.Show()
            Dim edit = form.ultraMaskedEdit1
            Dim type = Sub(text As String)
                           edit.SelectAll()
                           For Each c In text
                               GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(edit, New Object() {New KeyPressEventArgs(c)})
                           Next
                       End Sub
            type("07041999")
            Assert.Equal("07/04/1999", edit.Text)
            Assert.Equal(New Date(1999, 7, 4), CDate(edit.Value))
            ' The mask refuses or adjusts month and day digits its places do not take, so the text
            ' differs from the typed digits.
            type("13452020")
            Assert.Equal("12/02/0", edit.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CalendarComboArrowClick_DropsDownACalendarThatShowsItsDays()
        Using form As New FormSpinWrap()
            form.Show()
            Dim combo = form.ultraCalendarCombo1
            GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(combo, New Object() {New MouseEventArgs(MouseButtons.Left, 1, combo.Width - 8, combo.Height \ 2, 0)})
            ' Pumps messages for about half a second so the pop-up can open and paint before the
            ' screen is read.
            For i = 1 To 10
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            Next
            ' The rows of day numbers, below the month's title (two font heights) and the day names (one).
            Dim h = combo.CalendarFont.Height
            ' The area starts three font heights plus 4 pixels below the combo and is seven
            ' heights wide by four tall. With a 15-pixel font, that is 105 by 60 pixels, starting
            ' 49 pixels below the combo.
            Dim days = combo.RectangleToScreen(New Rectangle(4, combo.Height + 3 * h + 4, 7 * h, 4 * h))
            Dim dark = 0
            Using shot As New Bitmap(days.Width, days.Height)
                Using g = Graphics.FromImage(shot)
                    g.CopyFromScreen(days.Location, Point.Empty, days.Size)
                End Using
                For x = 0 To shot.Width - 1
                    For y = 0 To shot.Height - 1
                        If shot.GetPixel(x, y).GetBrightness() < 0.25F Then dark += 1
                    Next
                Next
            End Using
            ' More than 50 pixels must fall under a brightness of 0.25, enough to show drawn day
            ' numbers. The message reports the count on failure.
            Assert.True(dark > 50, dark & " dark pixels where the days show")
        End Using
    End Sub

End Class
