' Sets a week header's BackColor through the menu opened at CellPoint(2, 0), then reads pixels 20
' below that point: x 5 must be yellow, while x 5 in CellPoint(0, 0)'s row and the spot 20 right
' of the clicked point must not.
Imports Xunit

Partial Public Class MainTests

    <Fact>
    Public Sub WeekHeaderAppearance_ColoursThatWeeksHeaderLeftOfItsDays()
        Dim day = CellPoint(2, 0)
        RightClick(day.X, day.Y)
        form.mnuWeekHeaderAppearance.PerformClick()
        DirectCast(OpenEditor().propertyGrid.SelectedObject, Infragistics.Win.Appearance).BackColor = Color.Yellow

        Assert.Equal(Color.Yellow.ToArgb(), PixelAt(New Point(5, day.Y + 20)).ToArgb())
        Assert.NotEqual(Color.Yellow.ToArgb(), PixelAt(New Point(5, CellPoint(0, 0).Y + 20)).ToArgb())
        Assert.NotEqual(Color.Yellow.ToArgb(), PixelAt(New Point(day.X + 20, day.Y + 20)).ToArgb())
    End Sub

End Class
