Imports System.Drawing
Imports System.Linq
Imports System.Text
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports SamplesExplorer
Imports Xunit

' frmFilters' draw and creation filters, each on its tab of the form opened from the explorer's tree.
Public Class DrawFiltersTests

    ''' <summary>Opens the sample and shows the tab (of the outer tab and the inner tab control) that holds the grid; returns the grid.</summary>
    Private Shared Function ShowGrid(ByVal form As frmFilters, ByVal outer As String, ByVal inner As String, ByVal gridName As String) As UltraGrid
        Dim main As UltraTabControl = Field(Of UltraTabControl)(form, "tabControlMain")
        main.SelectedTab = main.Tabs(outer)
        Dim tabs As UltraTabControl = Field(Of UltraTabControl)(form, If(outer = "drawfilters", "ultraTabControlDrawFilters", "ultraTabControlCreationFilters"))
        tabs.SelectedTab = tabs.Tabs(inner)
        Application.DoEvents()
        Return Field(Of UltraGrid)(form, gridName)
    End Function

    Private Shared Function Open(ByVal explorer As frmMain) As frmFilters
        Dim shown As New List(Of String)
        Dim form As frmFilters = OpenSample(Of frmFilters)(explorer, "Filters", shown)
        Assert.Empty(shown)
        Return form
    End Function

    ''' <summary>The colours the grid draws in the rectangle, as text (to compare two drawings).</summary>
    Private Shared Function Drawn(ByVal grid As UltraGrid, ByVal area As Rectangle) As String
        Using picture As New Bitmap(grid.Width, grid.Height)
            grid.DrawToBitmap(picture, New Rectangle(Point.Empty, grid.Size))
            Dim text As New StringBuilder()
            For y As Integer = area.Top To area.Bottom - 1
                For x As Integer = area.Left To area.Right - 1
                    text.Append(picture.GetPixel(x, y).ToArgb()).Append(","c)
                Next
            Next
            Return text.ToString()
        End Using
    End Function

    Private Shared Function ElementOf(ByVal grid As UltraGrid, ByVal type As Type, ByVal context As Object) As UIElement
        grid.DisplayLayout.UIElement.DirtyChildElements()
        Return grid.DisplayLayout.UIElement.GetDescendant(type, context)
    End Function

    Private Shared Sub Click(ByVal grid As UltraGrid, ByVal at As Point)
        Dim press As New MouseEventArgs(MouseButtons.Left, 1, at.X, at.Y, 0)
        Invoke(grid, "OnMouseDown", press)
        Invoke(grid, "OnMouseUp", press)
    End Sub

    ' Basic Draw Filter: with the filter the clicked cell has no dotted focus rectangle; without it, it has.
    <Fact>
    Public Sub BasicDrawFilter_TakesTheFocusRectangleAway()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmFilters = Open(explorer)
            Dim grid As UltraGrid = ShowGrid(form, "drawfilters", "basicDrawFilter", "ultraGridBasicDrawFilters")
            Dim cell As Rectangle = ElementOf(grid, GetType(CellUIElement), grid.Rows(2).Cells(1)).Rect
            Click(grid, New Point(cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2))
            Assert.Same(grid.Rows(2).Cells(1), grid.ActiveCell)
            Dim withFilter As String = Drawn(grid, cell)
            Field(Of CheckBox)(form, "chkBasicDrawFilterUseFilter").Checked = False
            Dim withoutFilter As String = Drawn(grid, cell)
            Assert.NotEqual(withFilter, withoutFilter)
            Field(Of CheckBox)(form, "chkBasicDrawFilterUseFilter").Checked = True
            Assert.Equal(withFilter, Drawn(grid, cell))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' Selected Cell ForeColor: a selected row keeps its red custID text with the filter, and is drawn in the selection's text colour without.
    <Fact>
    Public Sub SelectedCellForeColor_KeepsTheCellsColourInASelectedRow()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmFilters = Open(explorer)
            Dim grid As UltraGrid = ShowGrid(form, "drawfilters", "selectedCellForeColor", "ultraGridSelectedCellForeColor")
            grid.Rows(2).Selected = True
            Dim cell As Rectangle = ElementOf(grid, GetType(CellUIElement), grid.Rows(2).Cells(0)).Rect
            Dim red As Func(Of String, Boolean) = Function(pixels) pixels.Split(","c).Where(Function(p) p <> "").Select(Function(p) Color.FromArgb(Integer.Parse(p))).Any(Function(c) c.R > 200 AndAlso c.G < 80 AndAlso c.B < 80)
            Assert.True(red(Drawn(grid, cell)))
            Field(Of CheckBox)(form, "chkSelectedCellForeColorUseFilter").Checked = False
            Assert.False(red(Drawn(grid, cell)))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' Sort Indicators: each picture's radio button puts the draw filter on, which draws its picture in place of the
    ' grid's sort indicator; Normal takes it off.
    <Fact>
    Public Sub SortIndicators_RadioButtonsChooseTheFiltersPicture()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmFilters = Open(explorer)
            Dim grid As UltraGrid = ShowGrid(form, "drawfilters", "sortIndicatorDrawFilter", "ultraGridSortIndicators")
            Dim header As Rectangle = ElementOf(grid, GetType(HeaderUIElement), grid.DisplayLayout.Bands(0).Columns(0).Header).Rect
            Dim indicator As New Rectangle(header.Right - 14, header.Y + header.Height \ 2 - 6, 12, 12)
            Dim normal As RadioButton = Field(Of RadioButton)(form, "rdoSortIndicatorNormal")
            normal.Checked = True
            Assert.Null(grid.DrawFilter)
            Dim own As String = Drawn(grid, indicator)
            For Each name As String In New String() {"rdoArrowSortIndicator", "rdoSortIndicatorsMiniArrow", "rdoSortIndicatorsSquiggle", "rdoSortIndicatorTriangle"}
                Field(Of RadioButton)(form, name).Checked = True
                Assert.IsType(Of SortIndicatorDrawFilter)(grid.DrawFilter)
                Assert.NotEqual(own, Drawn(grid, indicator))
            Next
            normal.Checked = True
            Assert.Equal(own, Drawn(grid, indicator))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' Expansion Indicators: each preview line gets a "View Orders" button, whose click expands the row; it then reads "Hide Orders".
    <Fact>
    Public Sub ExpansionIndicators_PreviewButtonExpandsTheRow()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmFilters = Open(explorer)
            Dim grid As UltraGrid = ShowGrid(form, "creationfilters", "expansionIndicators", "ultraGridExpansionIndicators")
            Dim row As UltraGridRow = grid.Rows(1)
            Dim button As ButtonUIElement = DirectCast(ElementOf(grid, GetType(RowAutoPreviewUIElement), row).GetDescendant(GetType(ButtonUIElement)), ButtonUIElement)
            Assert.Equal("View Orders", button.Text)
            Dim blank As String = Drawn(grid, button.Rect)
            Click(grid, New Point(button.Rect.X + button.Rect.Width \ 2, button.Rect.Y + button.Rect.Height \ 2))
            Assert.True(row.IsExpanded)
            button = DirectCast(ElementOf(grid, GetType(RowAutoPreviewUIElement), row).GetDescendant(GetType(ButtonUIElement)), ButtonUIElement)
            Assert.Equal("Hide Orders", button.Text)
            ' The button is drawn with its new caption.
            Assert.NotEqual(blank, Drawn(grid, button.Rect))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' Column Header Checkbox: the check box the creation filter puts into the "shipped" header is drawn, and goes with the filter.
    <Fact>
    Public Sub ColumnHeaderCheckbox_IsDrawnInTheHeader()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmFilters = Open(explorer)
            Dim grid As UltraGrid = ShowGrid(form, "creationfilters", "checkboxOnColumnHeader", "ultraGridCheckBoxOnColumnHeader")
            Dim header As UIElement = ElementOf(grid, GetType(HeaderUIElement), grid.DisplayLayout.Bands(0).Columns("shipped").Header)
            Dim box As Rectangle = header.GetDescendant(GetType(CheckBoxUIElement)).Rect
            Dim withBox As String = Drawn(grid, box)
            Field(Of CheckBox)(form, "chkCheckBoxOnColumnHeaderUseFilter").Checked = False
            Assert.NotEqual(withBox, Drawn(grid, box))
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
