' Checks that a day look's back color and the day appearance's fore color both reach the month
' view's pixels, and that changing the font-size combo makes the view paint again.
Imports Infragistics.Win.UltraWinSchedule.MonthViewMulti
Imports Xunit

Partial Public Class FormTests

    <Fact>
    Public Sub LookDayBackColor_AndTheDaysForeColor_ShowOnTheMonthView_AndAFontSizeRedrawsIt()
        Run(Sub(form)
                Dim view = form.UltraMonthViewMulti1
                Dim day = DirectCast(RightClick(form, GetType(DayUIElement), 10), DayUIElement)
                form.menuItemLookDay.PerformClick()
                ' As the Look window's property grid sets it.
                form.UltraCalendarLook1.GetDayLook(day.Date, False).Appearance.BackColor = Color.Yellow
                form.UltraCalendarLook1.DayAppearance.ForeColor = Color.Blue
                Using drawn = Snapshot(view)
                    Assert.Equal(Color.Yellow.ToArgb(), drawn.GetPixel(day.Rect.X + 1, day.Rect.Y + 1).ToArgb())
                    ' Looks for any strongly blue pixel in the cell (B above 200, R below 100).
                    ' Yellow back pixels fail this test, so a match comes from the blue text.
                    Assert.True(Enumerable.Range(0, day.Rect.Width).Any(Function(x) Enumerable.Range(0, day.Rect.Height).Any(Function(y) drawn.GetPixel(day.Rect.X + x, day.Rect.Y + y).B > 200 AndAlso drawn.GetPixel(day.Rect.X + x, day.Rect.Y + y).R < 100)))
                End Using

                ' Pending paints are flushed first, so the flag set below records only the redraw
                ' that the font-size change causes.
                Application.DoEvents()
                Dim painted = False
                AddHandler view.Paint, Sub(s, e) painted = True
                ' Adding one with Mod wraps the last entry back to index 0, so any combo with two
                ' or more items gets a different size.
                form.cboFontSize.SelectedIndex = (form.cboFontSize.SelectedIndex + 1) Mod form.cboFontSize.Items.Count
                Application.DoEvents()
                Assert.True(painted)
            End Sub)
    End Sub

End Class
