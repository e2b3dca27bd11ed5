' Gives the weekday headers two ForeColors, blue for all of them through the hierarchy tree's node
' and red for one weekday through the calendar's menu, then samples the drawn header strip to see
' which colour each weekday's text shows.
Imports Infragistics.Win
Imports Xunit

Partial Public Class MainTests

    ' The day-of-week headers draw their text in their appearances' ForeColor, one weekday's over the whole look's.
    <Fact>
    Public Sub DayOfWeekHeaderForeColor_DrawsTheHeaderText()
        form.trvHierarchy.SelectedNode = Node("DayOfWeekHeaderAppearance")
        Cursor.Position = form.PointToScreen(New Point(form.trvHierarchy.SelectedNode.Bounds.X + 5, form.trvHierarchy.SelectedNode.Bounds.Y + 5))
        ' OnDoubleClick is protected on Control, so it is invoked by reflection on the tree, after
        ' the node is selected and the cursor placed over it.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form.trvHierarchy, New Object() {EventArgs.Empty})
        DirectCast(OpenEditor().propertyGrid.SelectedObject, Appearance).ForeColor = Color.Blue
        OpenEditor().Close()
        Dim x = Calendar.ClientSize.Width \ 2
        RightClick(x, 5)
        form.mnuDayOfWeekHeaderAppearance.PerformClick()
        DirectCast(OpenEditor().propertyGrid.SelectedObject, Appearance).ForeColor = Color.Red
        OpenEditor().Close()
        Dim clicked = Calendar.GetDayOfWeekFromPoint(x, 5).DayOfTheWeek

        Using bitmap As New Bitmap(Calendar.Width, Calendar.Height)
            Calendar.DrawToBitmap(bitmap, New Rectangle(Point.Empty, Calendar.Size))
            ' Range(2, 14) covers rows 2 through 15 of every column whose point at y 5 lies on a
            ' header, each pixel paired with that header's weekday.
            Dim pixels = (From px In Enumerable.Range(0, Calendar.ClientSize.Width) Let header = Calendar.GetDayOfWeekFromPoint(px, 5)
                          Where header IsNot Nothing From py In Enumerable.Range(2, 14)
                          Select header.DayOfTheWeek, Colour = bitmap.GetPixel(px, py)).ToList()
            ' The thresholds accept near shades, so text pixels blended with the background still
            ' count as blue or red.
            Dim blue = Function(c As Color) c.B > 150 AndAlso c.R < 80 AndAlso c.G < 80
            Dim red = Function(c As Color) c.R > 150 AndAlso c.G < 80 AndAlso c.B < 80
            Assert.Contains(pixels, Function(p) p.DayOfTheWeek = clicked AndAlso red(p.Colour))
            Assert.DoesNotContain(pixels, Function(p) p.DayOfTheWeek = clicked AndAlso blue(p.Colour))
            ' With the clicked weekday free of blue, six distinct weekdays showing blue means
            ' every other header kept the look-wide colour.
            Assert.Equal(6, pixels.Where(Function(p) blue(p.Colour)).Select(Function(p) p.DayOfTheWeek).Distinct().Count())
        End Using
    End Sub

End Class
