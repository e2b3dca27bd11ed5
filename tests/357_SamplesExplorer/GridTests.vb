' Opens the grid samples through the explorer and checks what each one shows, or how it reacts to
' simulated clicks and typing. Each test builds its own explorer, gets the sample form through
' Open, and disposes the explorer in Finally so a failed assert still releases it. Mouse points
' are worked out from the rectangles of the grid's UI elements. Protected handlers are raised
' through Invoke, and private grid methods are reached through PrivateCall. ShownTexts then reads
' back what the filter left visible.
Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' 357's grid samples opened from the explorer's tree.
Public Class GridTests

    ''' <summary>
    ''' Wraps OpenSample with a list that must stay empty and a form that must exist, so any entry
    ''' put in the list or a missing form fails the calling test.
    ''' </summary>
    Private Shared Function Open(Of T As Form)(ByVal explorer As frmMain, ByVal key As String) As T
        Dim shown As New List(Of String)
        Dim form As T = OpenSample(Of T)(explorer, key, shown)
        Assert.Empty(shown)
        Assert.NotNull(form)
        Return form
    End Function

    ''' <summary>
    ''' Looks up a non-public instance method on the runtime type and invokes it. A name that is not
    ''' found gives Nothing and fails on Invoke, and overloads of the same name make GetMethod
    ''' throw.
    ''' </summary>
    Private Shared Function PrivateCall(ByVal owner As Object, ByVal name As String, ByVal ParamArray args As Object()) As Object
        Return owner.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(owner, args)
    End Function

    ''' <summary>
    ''' Keeps only the top-level rows whose HiddenResolved is False, so rows hidden by a filter drop
    ''' out, and returns the display Text of the keyed cell.
    ''' </summary>
    Private Shared Function ShownTexts(ByVal grid As UltraGrid, ByVal key As String) As List(Of String)
        Return grid.Rows.Cast(Of UltraGridRow)().Where(Function(r) Not r.HiddenResolved).Select(Function(r) r.Cells(key).Text).ToList()
    End Function

    ' frmSummaries52 starts with "Single band" ticked: an expanded group-by row shows its data rows.
    <Fact>
    Public Sub Summaries_SingleBandGroupRowExpandsToItsRows()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmSummaries52 = Open(Of frmSummaries52)(explorer, "Summaries52")
            Dim grid As UltraGrid = form.UltraGrid1
            ' Confirms the single-band precondition the rest of the test depends on.
            Assert.Equal(ViewStyle.SingleBand, grid.DisplayLayout.ViewStyle)
            Dim group As UltraGridRow = grid.Rows(0)
            Assert.True(group.IsGroupByRow)
            group.Expanded = True
            ' GetLines gives what the grid lays out. After group-by rows are dropped, only the
            ' expanded group's data rows should remain, each with "A" in Category 1.
            Dim shown As List(Of UltraGridRow) = DirectCast(PrivateCall(grid, "GetLines"), IEnumerable).OfType(Of UltraGridRow)().Where(Function(r) Not r.IsGroupByRow).ToList()
            Assert.NotEmpty(shown)
            Assert.True(shown.All(Function(r) CStr(r.Cells("Category 1").Value) = "A"))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmColumnChooser: the chooser starts in its default style, listing every column of the grid with a check box.
    <Fact>
    Public Sub ColumnChooser_StartsListingAllColumns()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnChooser = Open(Of frmColumnChooser)(explorer, "ColumnChooser")
            Dim chooser As UltraGridColumnChooser = Field(Of UltraGridColumnChooser)(form, "ultraGridColumnChooser1")
            ' Single fails if the chooser holds no CheckedListBox or more than one.
            Dim list As CheckedListBox = chooser.Controls.OfType(Of CheckedListBox)().Single()
            Assert.Equal(ColumnChooserStyle.AllColumnsAndChildBandsWithCheckBoxes, chooser.Style)
            ' The item count must equal band 0's column count, and every item must be checked.
            Assert.Equal(form.UltraGrid1.DisplayLayout.Bands(0).Columns.Count, list.Items.Count)
            Assert.Equal(list.Items.Count, list.CheckedItems.Count)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmUltraDataSource2: the Text filter lists (All) and the sample's ranges; picking "A-F" applies that range's Match condition.
    <Fact>
    Public Sub ExternalSorting_TextRangeFiltersTheRows()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmUltraDataSource2 = Open(Of frmUltraDataSource2)(explorer, "UltraDataSource2")
            Dim grid As UltraGrid = form.UltraGrid1
            Dim header As Rectangle = grid.DisplayLayout.Bands(0).Columns("Text").Header.GetUIElement().Rect
            ' Aims 8 pixels in from the header's right edge at half its height. For a header at
            ' X=100 and width 120 that is x=212. The click should leave a drop-down in the grid's
            ' filterDropDown field.
            Invoke(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, header.Right - 8, header.Y + header.Height \ 2, 0))
            Dim menu As ContextMenuStrip = Field(Of ContextMenuStrip)(grid, "filterDropDown")
            Dim box As ListBox = DirectCast(menu.Items.OfType(Of ToolStripControlHost)().Single().Control, ListBox)
            Dim texts As List(Of String) = box.Items.Cast(Of ValueListItem)().Select(Function(i) i.DisplayText).ToList()
            ' The handler sets Handled: the list holds (All) and its ranges, not the column's values.
            Assert.Equal(New String() {"(All)", "A-F", "G-K", "L-P", "Q-Z"}, texts.ToArray())
            box.SelectedIndex = texts.IndexOf("A-F")
            ' Setting SelectedIndex only selects the item; the click is raised directly so that
            ' the picked range is applied.
            Invoke(box, "OnClick", EventArgs.Empty)
            Dim shown As List(Of String) = ShownTexts(grid, "Text")
            Assert.NotEmpty(shown)
            ' Checks the first character case-sensitively, so "alpha" fails. An empty text would
            ' throw on t(0).
            Assert.True(shown.All(Function(t) "ABCDEF".Contains(t(0))))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmFilterChangedEvents: the filter row filters as the text is typed (the default trigger is each change), before Enter or leaving the cell.
    <Fact>
    Public Sub FilterChangedEvents_TypingFiltersAtOnce()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmFilterChangedEvents = Open(Of frmFilterChangedEvents)(explorer, "FilterChangedEvents")
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "gridData")
            Dim key As String = "Country"
            Dim cell As Rectangle = grid.Rows.FilterRow.Cells(key).GetUIElement(Nothing, Nothing).Rect
            ' Clicks 10 pixels inside the right edge of the filter row's Country cell to put it in
            ' edit mode, which gives the grid a TextBox child.
            Invoke(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, cell.Right - 10, cell.Y + cell.Height \ 2, 0))
            ' Only Text is set; no Enter is sent and the cell is not left.
            grid.Controls.OfType(Of TextBox)().Single().Text = "S"
            Dim shown As List(Of String) = ShownTexts(grid, key)
            Assert.NotEmpty(shown)
            Assert.True(shown.All(Function(t) t.StartsWith("S", StringComparison.OrdinalIgnoreCase)))
            ' The box is still visible, so the rows above were already filtered while the cell was
            ' still being edited.
            Assert.True(grid.Controls.OfType(Of TextBox)().Single().Visible)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmDataErrorInfo: the combo offers RowsOnly and CellsOnly; CellsOnly marks the bad cell but not its row, RowsOnly the row but not the cell.
    <Fact>
    Public Sub DataErrorInfo_CellsOnlyAndRowsOnly()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmDataErrorInfo = Open(Of frmDataErrorInfo)(explorer, "DataErrorInfo")
            Dim grid As UltraGrid = form.UltraGrid1
            Dim values As List(Of Object) = form.ultraComboEditorDataErrorSupport.Items.Cast(Of ValueListItem)().Select(Function(i) i.DataValue).ToList()
            ' CObj boxes the enum value so Contains can compare it with the boxed item values.
            Assert.Contains(CObj(SupportDataErrorInfo.RowsOnly), values)
            Assert.Contains(CObj(SupportDataErrorInfo.CellsOnly), values)
            Dim cell As Rectangle = grid.Rows(3).Cells("Grade").GetUIElement(Nothing, Nothing).Rect
            Dim cellPoint As New Point(cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2)
            ' Same height as the cell centre, but 4 pixels past RowIndent, at the row's left end.
            ' With RowIndent 20 and a cell spanning Y 60 to 80, the point is (24, 70).
            Dim selectorPoint As New Point(CInt(PrivateCall(grid, "RowIndent", grid.Rows(3).Band)) + 4, cellPoint.Y)
            form.ultraComboEditorDataErrorSupport.Value = SupportDataErrorInfo.CellsOnly
            ' A non-Nothing result from DataErrorAt means an error is shown at that point: the
            ' cell for CellsOnly, and below the row's end for RowsOnly.
            Assert.NotNull(PrivateCall(grid, "DataErrorAt", cellPoint))
            Assert.Null(PrivateCall(grid, "DataErrorAt", selectorPoint))
            form.ultraComboEditorDataErrorSupport.Value = SupportDataErrorInfo.RowsOnly
            Assert.Null(PrivateCall(grid, "DataErrorAt", cellPoint))
            Assert.NotNull(PrivateCall(grid, "DataErrorAt", selectorPoint))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmAccessView: before any click the bound grid's first row is active, so expanding one row and then another collapses the first.
    <Fact>
    Public Sub AccessView_ExpandingASecondRowCollapsesTheFirst()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAccessView = Open(Of frmAccessView)(explorer, "AccessView")
            Dim outer As UltraGrid = Field(Of UltraGrid)(form, "gridAccessViewOuter")
            ' The first row being active before any click is the precondition the collapse depends
            ' on.
            Assert.Same(outer.Rows(0), outer.ActiveRow)
            outer.Rows(1).Expanded = True
            ' DoEvents runs posted messages before the next row is expanded and before the checks.
            Application.DoEvents()
            outer.Rows(3).Expanded = True
            Application.DoEvents()
            Assert.False(outer.Rows(1).Expanded)
            Assert.True(outer.Rows(3).Expanded)
            Assert.Same(outer.Rows(3), outer.ActiveRow)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
