Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule.MonthViewMulti
Imports MonthViewMultiPropsVB
Imports Xunit

Partial Public Class FormTests

    ' The Border Styles tab's Border Style (Solid) draws a line round the month view and the calendar combo,
    ' Border Style Day (Raised) a raised edge round each day and Month Header Border Style (Inset) a sunken one round each month header.
    <Fact>
    Public Sub BorderStyles_AreDrawnRoundTheControlsTheDaysAndTheMonthHeaders()
        Dim form As New frmCommonProps()
        Try
            form.Show()
            Dim view = form.UltraMonthViewMulti1, combo = form.UltraCalendarCombo1
            view.UIElement.VerifyChildElements()
            Dim month = view.UIElement.ChildElements(0)
            Dim header = month.ChildElements.OfType(Of TextUIElement)().First().Rect
            Dim day = month.ChildElements.SelectMany(Function(w) w.ChildElements).OfType(Of DayUIElement)().First(Function(d) Not d.IsTrailingDay).Rect
            Dim viewBefore = Snapshot(view), comboBefore = Snapshot(combo)

            Choose(form.cboBorderStyle, UIElementBorderStyle.Solid)
            Choose(form.cboBorderStyleDay, UIElementBorderStyle.Raised)
            Choose(form.cboBorderStyleMonthHeader, UIElementBorderStyle.Inset)

            Using viewAfter = Snapshot(view), comboAfter = Snapshot(combo)
                Dim solid = SystemColors.ControlDark.ToArgb()
                Assert.Equal(solid, viewAfter.GetPixel(0, view.Height \ 2).ToArgb())
                Assert.Equal(solid, comboAfter.GetPixel(combo.Width \ 2, combo.Height - 1).ToArgb())
                Assert.NotEqual(comboBefore.GetPixel(combo.Width \ 2, combo.Height - 1).ToArgb(), solid)
                ' Raised darkens a day's bottom right corner, Inset a header's top left one.
                Assert.True(viewAfter.GetPixel(day.Right - 1, day.Bottom - 1).GetBrightness() < 0.5 AndAlso viewBefore.GetPixel(day.Right - 1, day.Bottom - 1).GetBrightness() > 0.8)
                Assert.True(viewAfter.GetPixel(header.X + 1, header.Y + 1).GetBrightness() < 0.5 AndAlso viewBefore.GetPixel(header.X + 1, header.Y + 1).GetBrightness() > 0.8)
            End Using
            viewBefore.Dispose()
            comboBefore.Dispose()
        Finally
            form.Close()
        End Try
    End Sub

End Class
