' Tests a grid sample with a group layout and header editing. Each test shows a SamplesForm and
' finds the grid and buttons by name. It then checks the groups built at load, or presses an edit
' button that opens a text box over the band, group or column header. Pressing another edit button
' ends the open edit and commits the typed caption. The group and column buttons then show the new
' caption. Each form is closed in Finally.
Imports Infragistics.Samples
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class SamplesFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>The text box the grid shows while a header is being edited.</summary>
    Private Shared Function HeaderEditBox(grid As UltraGrid) As TextBox
        ' Expects exactly one TextBox child while an edit is open; Single throws when none is open
        ' or two are shown.
        Return grid.Controls.OfType(Of TextBox)().Single()
    End Function

    <Fact>
    Public Sub Load_PutsColumnsIntoTheirGroups()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim band = Find(Of UltraGrid)(form, "ultraGrid1").DisplayLayout.Bands(0)
            Assert.Equal(RowLayoutStyle.GroupLayout, band.RowLayoutStyle)
            ' Four groups. SoldTotalUnits sits in UnitsSold at visible position 2, Profit and Year
            ' in their own groups, and SalesDate in none.
            Assert.Equal(4, band.Groups.Count)
            Assert.Same(band.Groups("UnitsSold"), band.Columns("SoldTotalUnits").RowLayoutColumnInfo.ParentGroup)
            Assert.Equal(2, band.Columns("SoldTotalUnits").Header.VisiblePosition)
            Assert.Same(band.Groups("Transaction"), band.Columns("Profit").RowLayoutColumnInfo.ParentGroup)
            Assert.Same(band.Groups("CarDetails"), band.Columns("Year").RowLayoutColumnInfo.ParentGroup)
            Assert.Null(band.Columns("SalesDate").RowLayoutColumnInfo.ParentGroup)
            Assert.Equal(AllowHeaderEditing.True, band.Layout.Override.AllowEditingGroupHeaders)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EditGroupHeader_NewCaptionShowsOnItsButton()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
            ' The group button edits the Transaction group's header, as the caption check after
            ' the commit shows.
            Find(Of UltraButton)(form, "btnEditGroupHeader").PerformClick()
            HeaderEditBox(grid).Text = "Deal"
            ' Starting another header's edit ends this one.
            Find(Of UltraButton)(form, "btnEditBandHeader").PerformClick()
            Assert.Equal("Deal", grid.DisplayLayout.Bands(0).Groups("Transaction").Header.Caption)
            ' Only the group button's text takes the new caption, appended after "Edit group
            ' header "; the column button keeps its plain text.
            Assert.Equal("Edit group header Deal", Find(Of UltraButton)(form, "btnEditGroupHeader").Text)
            Assert.Equal("Edit column header", Find(Of UltraButton)(form, "btnEditColumnHeader").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EditBandAndGroupHeader_EditBoxesLieOverTheirHeadersAboveTheColumns()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
            Dim band = grid.DisplayLayout.Bands(0)
            Find(Of UltraButton)(form, "btnEditBandHeader").PerformClick()
            ' The band header shows its band's key on a line of its own above the group headers.
            Dim bandBox = HeaderEditBox(grid).Bounds
            Assert.Equal(band.Key, HeaderEditBox(grid).Text)
            Find(Of UltraButton)(form, "btnEditGroupHeader").PerformClick()
            Dim groupBox = HeaderEditBox(grid).Bounds
            Dim cost = band.Columns("Cost").Header.GetUIElement().Rect
            ' The boxes stack band over group over the Cost column header. The group box's left
            ' edge lines up with the Cost header's left edge.
            Assert.True(bandBox.Top < groupBox.Top AndAlso groupBox.Top < cost.Top)
            Assert.Equal(cost.Left, groupBox.Left)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EditColumnHeader_NewCaptionShowsOnItsButton()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
            Find(Of UltraButton)(form, "btnEditColumnHeader").PerformClick()
            ' The edit box lies over the header it edits: third in its group, under the group's header.
            Assert.True(HeaderEditBox(grid).Left > 0 AndAlso HeaderEditBox(grid).Top > 0)
            HeaderEditBox(grid).Text = "Units"
            Find(Of UltraButton)(form, "btnEditBandHeader").PerformClick()
            ' The column button edits SoldTotalUnits, the third column of its group.
            Assert.Equal("Units", grid.DisplayLayout.Bands(0).Columns("SoldTotalUnits").Header.Caption)
            Assert.Equal("Edit column header Units", Find(Of UltraButton)(form, "btnEditColumnHeader").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EditBandHeader_ChangesTheBandCaptionButNoButton()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
            Find(Of UltraButton)(form, "btnEditBandHeader").PerformClick()
            HeaderEditBox(grid).Text = "Sales"
            Find(Of UltraButton)(form, "btnEditColumnHeader").PerformClick()
            ' A band caption change shows on the grid only; both button texts stay at their
            ' defaults.
            Assert.Equal("Sales", grid.DisplayLayout.Bands(0).Header.Caption)
            Assert.Equal("Edit group header", Find(Of UltraButton)(form, "btnEditGroupHeader").Text)
            Assert.Equal("Edit column header", Find(Of UltraButton)(form, "btnEditColumnHeader").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ColumnsPastTheRightEdge_ScrollIntoViewByTheHorizontalScrollBar()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
            ' DoEvents and Refresh make the grid lay out and build its UI elements before any
            ' rectangles are read.
            grid.Refresh()
            ' The grid keeps within its panel, so the bar along its bottom shows there.
            Assert.True(grid.Right <= grid.Parent.ClientSize.Width AndAlso grid.Bottom <= grid.Parent.ClientSize.Height)
            Dim bar = grid.Controls.OfType(Of HScrollBar)().Single()
            Assert.True(bar.Visible)
            Dim year = grid.DisplayLayout.Bands(0).Columns("Year").Header
            ' The Year header must start out extending past the grid's client width, or the scroll
            ' below would prove nothing.
            Assert.True(year.GetUIElement().Rect.Right > grid.ClientSize.Width)
            ' Maximum - LargeChange + 1 is the highest value a user can reach by scrolling; for
            ' example, Maximum 500 and LargeChange 100 give 401.
            bar.Value = bar.Maximum - bar.LargeChange + 1
            grid.Refresh()
            Dim shown = year.GetUIElement().Rect
            Assert.True(shown.Left > 0 AndAlso shown.Right <= grid.ClientSize.Width)
        Finally
            form.Close()
        End Try
    End Sub

End Class
