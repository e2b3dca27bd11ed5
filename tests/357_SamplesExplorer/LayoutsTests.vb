' Opens grid samples inside a fresh explorer window and checks what each one shows or does. The
' samples covered are the Filters tabs, the Layouts swap and reset, a check-box cell's data
' filter, pinning a fixed header, hot tracking and header tips, XSD enforcement, the row selector
' header, cell-only column sizing and column styles. Each test builds the explorer with
' NewExplorer, opens a sample with OpenSample and reaches its controls by name through Field. It
' disposes the explorer in Finally, so a failing assert still releases the forms. Mouse input is
' simulated by invoking Control's protected OnMouseDown, OnMouseMove and OnMouseUp through
' reflection. The points to hit come from the grid's non-public GetCellRect, GetHeaderBounds and
' PinButtonRect, so these tests depend on those member names and signatures.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' The explorer's grid samples show what their code sets.
Public Class LayoutsTests

    <Fact>
    Public Sub FiltersTabsPutTheSettingsAboveAGridThatFillsThePage()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim f As frmFilters = OpenSample(Of frmFilters)(explorer, "Filters", New List(Of String))
            Dim main As Control = Field(Of Control)(f, "tabControlMain")
            ' The 300 and 200 pixel floors only check that the tab control and the grid are not
            ' collapsed; they do not check an exact size.
            Assert.True(main.Height > 300)
            Dim grid As UltraGrid = Field(Of UltraGrid)(f, "ultraGridBasicDrawFilters")
            Dim settings As Control = Field(Of Control)(f, "pnlBasicDrawFilterSettings")
            Assert.True(grid.Height > 200)
            ' The comparison uses grid.Parent.Top rather than grid.Top, so the container holding
            ' the grid must start at or below the bottom of the settings panel.
            Assert.True(grid.Parent.Top >= settings.Bottom)
            ' The first tab's caption must be Draw Filters, so the draw-filter page has to come
            ' first in the tab order.
            Assert.Equal("Draw Filters", Field(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(f, "tabControlMain").Tabs(0).Text)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub LayoutsSwapMovesTheAddNewBoxAndPaddingToTheOtherGridAndResetPutsThemBack()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim f As frmLayouts = OpenSample(Of frmLayouts)(explorer, "Layouts", New List(Of String))
            Dim one As UltraGrid = Field(Of UltraGrid)(f, "gridOne")
            Dim two As UltraGrid = Field(Of UltraGrid)(f, "gridTwo")
            ' Swap must move the add-new box to gridTwo and hide it on gridOne, along with the
            ' box's white back colour, a row alpha of 192, the Invoices add-button caption on the
            ' second band and a cell padding of 4.
            Field(Of Button)(f, "cmdSwap").PerformClick()
            Assert.False(two.DisplayLayout.AddNewBox.Hidden)
            Assert.True(one.DisplayLayout.AddNewBox.Hidden)
            ' Colours are compared through ToArgb because Color equality also looks at how a
            ' colour was named; a named White and an equal ARGB colour would otherwise differ.
            Assert.Equal(Color.White.ToArgb(), two.DisplayLayout.AddNewBox.Appearance.BackColor.ToArgb())
            Assert.Equal(CShort(192), two.DisplayLayout.Override.RowAppearance.AlphaLevel)
            ' Bands(1) is checked as well as the root band, so the swapped layout must carry
            ' band-level settings beyond band 0.
            Assert.Equal("Invoices", two.DisplayLayout.Bands(1).AddButtonCaption)
            Assert.Equal(4, two.DisplayLayout.Override.CellPadding)
            ' Reset must reverse the swap: gridOne's box shows again, gridTwo's is hidden, and
            ' gridTwo's row alpha falls back to 0.
            Field(Of Button)(f, "cmdReset").PerformClick()
            Assert.False(one.DisplayLayout.AddNewBox.Hidden)
            Assert.True(two.DisplayLayout.AddNewBox.Hidden)
            Assert.Equal(CShort(0), two.DisplayLayout.Override.RowAppearance.AlphaLevel)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CheckboxInHeadersStringCellsStepFromYToUnknownToNThroughTheirDataFilter()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim f As frmCheckboxInHeaders = OpenSample(Of frmCheckboxInHeaders)(explorer, "CheckboxInHeaders", New List(Of String))
            Dim grid As UltraGrid = Field(Of UltraGrid)(f, "ultraGrid1")
            ' The row is picked by its String cell holding Y, so row order doesn't matter; First
            ' throws if no row holds Y.
            Dim cell As UltraGridCell = grid.Rows.Cast(Of UltraGridRow)().First(Function(r) CStr(r.Cells("String").Value) = "Y").Cells("String")
            Dim click As Action = Sub()
                                      ' GetCellRect returns a nullable Rectangle; .Value throws if
                                      ' it returns Nothing for the cell.
                                      Dim r As Rectangle = CType(GetType(UltraGrid).GetMethod("GetCellRect", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {cell}), Rectangle?).Value
                                      ' The point sits 8 pixels in from the cell's left edge at
                                      ' half its height, using integer division. For a cell at X
                                      ' 120, Y 40 with height 20, the point is (128, 50).
                                      Dim args As New MouseEventArgs(MouseButtons.Left, 1, r.X + 8, r.Y + r.Height \ 2, 0)
                                      ' The same arguments go to down and then up, which together
                                      ' stand for one left click; the grid's handlers run
                                      ' directly, without a message loop.
                                      GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {args})
                                      GetType(Control).GetMethod("OnMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {args})
                                  End Sub
            ' Two clicks must step the cell's value from Y to ? and then to N.
            click()
            Assert.Equal("?", cell.Value)
            click()
            Assert.Equal("N", cell.Value)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FixedHeadersPinButtonFixesAColumnThatTakesTheFixedLook()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim f As frmFixedHeaders = OpenSample(Of frmFixedHeaders)(explorer, "FixedHeaders", New List(Of String))
            Dim grid As UltraGrid = Field(Of UltraGrid)(f, "UltraGrid1")
            Dim column As UltraGridColumn = grid.DisplayLayout.Bands(0).Columns("FirstName")
            ' GetHeaderBounds yields each header paired with its rectangle; the FirstName header
            ' is found by reference, not by caption.
            Dim headers As IEnumerable(Of KeyValuePair(Of HeaderBase, Rectangle)) = CType(GetType(UltraGrid).GetMethod("GetHeaderBounds", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, Nothing), IEnumerable(Of KeyValuePair(Of HeaderBase, Rectangle)))
            Dim header As Rectangle = headers.First(Function(h) h.Key Is column.Header).Value
            ' PinButtonRect takes the column and its header rectangle. The press lands 2 pixels
            ' inside the top-left corner of the rectangle it returns.
            Dim pin As Rectangle = CType(GetType(UltraGrid).GetMethod("PinButtonRect", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {column, header}), Rectangle?).Value
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, pin.X + 2, pin.Y + 2, 0)})
            GetType(Control).GetMethod("OnMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, pin.X + 2, pin.Y + 2, 0)})
            ' The simulated click alone must leave the column fixed.
            Assert.True(column.Header.Fixed)
            ' The first row, active since the grid was bound, would show in the active row's colours.
            grid.ActiveRow = Nothing
            Using bmp As New Bitmap(grid.Width, grid.Height)
                ' The grid is drawn into an offscreen bitmap. The pixel 8 to the left of the
                ' header's right edge and 4 below its bottom, just under the header, must be
                ' LightYellow.
                grid.DrawToBitmap(bmp, New Rectangle(0, 0, grid.Width, grid.Height))
                Assert.Equal(Color.LightYellow.ToArgb(), bmp.GetPixel(header.Right - 8, header.Bottom + 4).ToArgb())
            End Using
        Finally
            explorer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MiscFeatures53HotTracksTheCellUnderTheMouseAndShowsHeaderTips()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim f As frm53MiscFeatures = OpenSample(Of frm53MiscFeatures)(explorer, "MiscFeatures53", New List(Of String))
            Dim grid As UltraGrid = Field(Of UltraGrid)(f, "grid")
            ' move sends a move with no button and a click count of 0, as hovering would.
            Dim move As Action(Of Point) = Sub(p) GetType(Control).GetMethod("OnMouseMove", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.None, 0, p.X, p.Y, 0)})
            ' The target is the cell at row 2, column 3. Its centre uses integer halves: a cell at
            ' X 200 with width 81 gives x = 200 + 40 = 240.
            Dim cell As Rectangle = CType(GetType(UltraGrid).GetMethod("GetCellRect", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {grid.Rows(2).Cells(3)}), Rectangle?).Value
            move(New Point(cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2))
            Using bmp As New Bitmap(grid.Width, grid.Height)
                grid.DrawToBitmap(bmp, New Rectangle(0, 0, grid.Width, grid.Height))
                ' After the hover, the pixel 4 left of the cell's right edge and 2 below its top
                ' must be LightBlue in a fresh render.
                Assert.Equal(Color.LightBlue.ToArgb(), bmp.GetPixel(cell.Right - 4, cell.Y + 2).ToArgb())
            End Using
            Dim tabs As Infragistics.Win.UltraWinTabControl.UltraTabControl = Field(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(f, "tabControl")
            ' Selecting the HeaderRowSummaryTooltips tab and then pumping messages lets the tab's
            ' handling finish before the header is hovered.
            tabs.SelectedTab = tabs.Tabs("HeaderRowSummaryTooltips")
            Application.DoEvents()
            Dim column As UltraGridColumn = grid.DisplayLayout.Bands(0).Columns(1)
            Dim headers As IEnumerable(Of KeyValuePair(Of HeaderBase, Rectangle)) = CType(GetType(UltraGrid).GetMethod("GetHeaderBounds", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, Nothing), IEnumerable(Of KeyValuePair(Of HeaderBase, Rectangle)))
            Dim header As Rectangle = headers.First(Function(h) h.Key Is column.Header).Value
            move(New Point(header.X + 5, header.Y + 5))
            ' After the hover, the grid's dataErrorTipText field must hold the column header's
            ' ToolTipText.
            Assert.Equal(column.Header.ToolTipText, Field(Of String)(grid, "dataErrorTipText"))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub XsdEnforcedRefusesATitleTheSchemaDoesNotList()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim f As frmXSD = OpenSample(Of frmXSD)(explorer, "XSD", New List(Of String))
            Dim g As UltraGrid = Field(Of UltraGrid)(f, "ultraGrid1")
            Field(Of Infragistics.Win.Misc.UltraButton)(f, "btnEnforceXsd").PerformClick()
            ' typeTitle sets row 0's Title through the grid's own editor and returns the strings
            ' CloseDialogsWhile gathers while the edit runs. A refused value is expected to
            ' produce one starting with Data Error; an accepted one produces none.
            Dim typeTitle As Func(Of String, List(Of String)) =
                Function(title) CloseDialogsWhile(
                    Sub()
                        g.ActiveCell = g.Rows(0).Cells("Title")
                        g.PerformAction(UltraGridAction.EnterEditMode)
                        ' Single requires exactly one TextBox child, the one EnterEditMode opened;
                        ' it throws if there is none or more than one.
                        g.Controls.OfType(Of TextBox)().Single().Text = title
                        g.PerformAction(UltraGridAction.ExitEditMode)
                    End Sub)
            ' Sir must be refused with a data error, leaving the cell at its earlier value Mr.
            Assert.Contains(typeTitle("Sir"), Function(t) t.StartsWith("Data Error"))
            Assert.Equal("Mr.", g.Rows(0).Cells("Title").Value)
            ' Mrs. must pass with nothing gathered and be stored in the cell.
            Assert.Empty(typeTitle("Mrs."))
            Assert.Equal("Mrs.", g.Rows(0).Cells("Title").Value)
            ' The Title header's tip is the schema text the form gives for it.
            Dim headers As IEnumerable(Of KeyValuePair(Of HeaderBase, Rectangle)) = CType(GetType(UltraGrid).GetMethod("GetHeaderBounds", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, Nothing), IEnumerable(Of KeyValuePair(Of HeaderBase, Rectangle)))
            Dim header As Rectangle = headers.First(Function(h) h.Key Is g.DisplayLayout.Bands(0).Columns("Title").Header).Value
            ' Two moves are sent one pixel apart inside the Title header before the tip text is
            ' read.
            For i As Integer = 0 To 1
                Invoke(g, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, header.X + 5 + i, header.Y + 5, 0))
            Next
            Assert.Contains("TitleType", Field(Of String)(g, "dataErrorTipText"))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MiscFeatures51RowSelectorHeaderIsAnElementAClickFinds()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm51MiscFeatures = OpenSample(Of frm51MiscFeatures)(explorer, "MiscFeatures51", New List(Of String))
            ' The tab is chosen by its page object rather than a key.
            form.ultraTabControl_Main.SelectedTab = form.ultraTabControl_Main.Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab)().First(Function(t) t.TabPage Is form.ultraTabPage_Main_RowSelectorHeader)
            Application.DoEvents()
            Dim g As UltraGrid = form.ultraGridRowSelectorHeaderStyle
            ' Refresh paints the grid, so the header bounds read next reflect the selected tab's
            ' layout.
            g.Refresh()
            Dim headers As IEnumerable(Of KeyValuePair(Of HeaderBase, Rectangle)) = CType(GetType(UltraGrid).GetMethod("GetHeaderBounds", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, Nothing), IEnumerable(Of KeyValuePair(Of HeaderBase, Rectangle)))
            Dim first As Rectangle = headers.First().Value
            ' The point is 4 pixels left of the first header GetHeaderBounds yields and 4 below
            ' its top; a header at (30, 0) gives (26, 4). The element found there, or one of its
            ' ancestors, must be a RowSelectorHeaderUIElement.
            Dim element As Infragistics.Win.UIElement = g.DisplayLayout.UIElement.ElementFromPoint(New Point(first.X - 4, first.Y + 4))
            Assert.NotNull(element.GetAncestor(GetType(RowSelectorHeaderUIElement)))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MiscFeatures51CellsOnlySizesAColumnByItsCellBorderNotItsHeaderEdge()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm51MiscFeatures = OpenSample(Of frm51MiscFeatures)(explorer, "MiscFeatures51", New List(Of String))
            form.ultraTabControl_Main.SelectedTab = form.ultraTabControl_Main.Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab)().First(Function(t) t.TabPage Is form.ultraTabPage_Main_CellColSizing)
            Application.DoEvents()
            ' The sizing area is switched to CellsOnly before any drag is made.
            form.ultraComboEditorColumnSizingArea.Value = ColumnSizingArea.CellsOnly
            Dim g As UltraGrid = form.ultraGridColumnSizingArea
            Dim column As UltraGridColumn = g.DisplayLayout.Bands(0).Columns("ContactName")
            Dim cell As Rectangle = CType(GetType(UltraGrid).GetMethod("GetCellRect", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, New Object() {g.Rows(2).Cells(column)}), Rectangle?).Value
            ' drag presses on the cell's right border at height y, moves 40 pixels right with a
            ' click count of 0, and releases there.
            Dim drag As Action(Of Integer) = Sub(y)
                                                 Invoke(g, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, cell.Right, y, 0))
                                                 Invoke(g, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, cell.Right + 40, y, 0))
                                                 Invoke(g, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, cell.Right + 40, y, 0))
                                             End Sub
            Dim width As Integer = column.Width
            ' This y aims 4 pixels above row 0, in the header, provided the rows share one height.
            ' Row 2 at Y 60 with height 20 gives 60 − 2×20 − 4 = 16.
            drag(cell.Y - g.Rows(2).Index * cell.Height - 4)
            ' Under CellsOnly, a drag on the header edge must leave the width unchanged.
            Assert.Equal(width, column.Width)
            drag(cell.Y + cell.Height \ 2)
            ' A drag at the cell's mid-height on its border must widen the column by the full 40
            ' pixels.
            Assert.Equal(width + 40, column.Width)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ColumnStylesShowCurrencyColoursAndTriStateChecksInTheirColumns()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim f As frmColumnStyles = OpenSample(Of frmColumnStyles)(explorer, "ColumnStyles", New List(Of String))
            Dim row As UltraGridRow = Field(Of UltraGrid)(f, "UltraGrid1").Rows(0)
            ' The Currency text must equal the cell's Decimal value formatted with "C" in the
            ' current culture, so the expected text follows the machine's culture settings.
            Assert.Equal(CDec(row.Cells("Currency").Value).ToString("C"), row.Cells("Currency").Text)
            ' The Color cell must not show a Color's ToString form, which begins with "Color [".
            Assert.DoesNotContain("Color [", row.Cells("Color").Text)
            ' Row 0's TriStateCheckBox value, as text, must be either True or False.
            Assert.Contains(CStr(row.Cells("TriStateCheckBox").Value), {"True", "False"})
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
