' Holds the Snapshot helper for the partial FormTests class. It also holds a test that a day back
' colour set through the look's property grid, and a font size picked in the combo, both change
' the month view's pixels.
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinSchedule.MonthViewMulti
Imports Xunit

Partial Public Class FormTests

    Private Shared Function Snapshot(view As Control) As Bitmap
        Dim bitmap As New Bitmap(view.Width, view.Height)
        ' Renders the whole control into a bitmap that the caller owns and must dispose.
        view.DrawToBitmap(bitmap, New Rectangle(Point.Empty, view.Size))
        Return bitmap
    End Function

    <Fact>
    Public Sub LookDayBackColorAndFontSize_ShowOnTheMonthView()
        Run(Sub(form)
                Dim view = form.UltraMonthViewMulti1
                view.UIElement.VerifyChildElements()
                ' Takes the last day of the first week element under the view element's second
                ' child. Its top left pixel is checked later for the new back colour.
                Dim day = view.UIElement.ChildElements(1).ChildElements.OfType(Of WeekUIElement)().First().ChildElements.OfType(Of DayUIElement)().Last().Rect
                Dim before = Snapshot(view)
                Choose(form.cboFontSize, form.cboFontSize.Items(0))
                form.listBoxLookAppearances.SelectedItem = PropertyIds.DayAppearance
                DirectCast(form.propertyGridLookAppearance.SelectedObjects.Single(), Infragistics.Win.Appearance).BackColor = Color.Red

                Using after = Snapshot(view)
                    Assert.Equal(Color.Red.ToArgb(), after.GetPixel(day.X + 1, day.Y + 1).ToArgb())
                    ' The smaller font draws the day numbers differently where the back colour does not reach.
                    Dim header = view.UIElement.ChildElements(0).Rect
                    Assert.True(Enumerable.Range(0, header.Width).Any(Function(x) before.GetPixel(header.X + x, header.Y + 10) <> after.GetPixel(header.X + x, header.Y + 10)))
                End Using
                before.Dispose()
            End Sub)
    End Sub

End Class
