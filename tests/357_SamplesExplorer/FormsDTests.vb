Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' Forms whose resources were mended (layout and texts), opened from the explorer's tree.
Public Class FormsDTests

    Private Shared Iterator Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each child As Control In AllControls(c)
                Yield child
            Next
        Next
    End Function

    ' Each form shows its real texts, no control of it has zero size, and nothing beside its grid covers the grid.
    <Theory>
    <InlineData("RepetitivePaste")>
    <InlineData("ExcelFiltering")>
    <InlineData("FilterChangedEvents")>
    <InlineData("ExtendedMatching")>
    <InlineData("TextSearch")>
    <InlineData("RotatedText")>
    <InlineData("Sort")>
    <InlineData("SpecialEffects")>
    <InlineData("Layouts")>
    <InlineData("ColumnSizing")>
    <InlineData("CustomDrawing")>
    <InlineData("ExternalFiltering")>
    <InlineData("ExcelStyleFiltering")>
    <InlineData("UltraDataSource1")>
    <InlineData("UltraDataSource2")>
    <InlineData("ValueLists")>
    <InlineData("RowEditTemplate")>
    <InlineData("UltraDropDown")>
    Public Sub MendedFormShowsItsTextsAndLayout(ByVal key As String)
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As Form = OpenSample(Of Form)(explorer, key, New List(Of String))
            Dim placeholders As String() = {"Description", "Disclaimer", "Title", "Important Note", "Formatted Text Editor1"}
            For Each c As Control In AllControls(form).Where(Function(x) x.Visible)
                Assert.DoesNotContain(c.Text, placeholders)
                Assert.True(c.Width > 0 AndAlso c.Height > 0, c.Name)
            Next
            For Each grid As UltraGrid In form.Controls.OfType(Of UltraGrid)()
                For Each other As Control In form.Controls.Cast(Of Control)().Where(Function(x) x IsNot grid AndAlso x.Visible)
                    Assert.False(other.Bounds.IntersectsWith(grid.Bounds), other.Name & " covers " & grid.Name)
                Next
            Next
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' Repetitive Paste: a copied block of cells pasted into a larger selection (Ctrl+C, Ctrl+V) is repeated to fill it.
    <Fact>
    Public Sub RepetitivePaste_CopiedBlockFillsALargerSelection()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmRepetitivePaste = OpenSample(Of frmRepetitivePaste)(explorer, "RepetitivePaste", New List(Of String))
            Dim g As UltraGrid = Field(Of UltraGrid)(form, "gridData")
            g.ActiveCell = g.Rows(0).Cells(0)
            For Each r As Integer In {0, 1}
                For Each c As Integer In {0, 1}
                    g.Selected.Cells.Add(g.Rows(r).Cells(c))
                Next
            Next
            Invoke(g, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.C))
            g.Selected.Cells.Clear()
            For r As Integer = 3 To 8
                For c As Integer = 0 To 3
                    g.Selected.Cells.Add(g.Rows(r).Cells(c))
                Next
            Next
            Invoke(g, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.V))
            For r As Integer = 3 To 8
                For c As Integer = 0 To 3
                    Assert.Equal(g.Rows((r - 3) Mod 2).Cells(c Mod 2).Text, g.Rows(r).Cells(c).Text)
                Next
            Next
            Assert.Equal("", g.Rows(3).Cells(4).Text)
            Assert.Equal("", g.Rows(9).Cells(0).Text)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' Text Search: the header menu has its items, and Find moves to the next row whose cell holds the text.
    <Fact>
    Public Sub TextSearch_FindMovesToTheNextMatchingRow()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmTextSearch = OpenSample(Of frmTextSearch)(explorer, "TextSearch", New List(Of String))
            Dim menu As ContextMenu = Field(Of ContextMenu)(form, "mnuContext")
            Assert.Equal({"Sort Ascending", "Sort Descending", "Remove Sort", "Find..."}, menu.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text).ToArray())
            Dim g As UltraGrid = Field(Of UltraGrid)(form, "gridSearch")
            g.ActiveRow = g.Rows(0)
            form.SearchInfo.searchString = "Harris"
            form.SearchInfo.lookIn = "LastName"
            form.Search()
            Assert.Equal(1, g.ActiveRow.Index)
            form.Search()
            Assert.Equal(3, g.ActiveRow.Index)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' Saving and Loading Layouts: the two grids sit side by side below the buttons, and Swap trades their layouts.
    <Fact>
    Public Sub Layouts_SwapTradesTheLayoutsOfTheGridsSideBySide()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmLayouts = OpenSample(Of frmLayouts)(explorer, "Layouts", New List(Of String))
            Dim one As UltraGrid = Field(Of UltraGrid)(form, "gridOne")
            Dim two As UltraGrid = Field(Of UltraGrid)(form, "gridTwo")
            Assert.True(one.Top > Field(Of Panel)(form, "Panel1").Bottom AndAlso two.Left >= one.Right)
            Dim oneStyle As RowConnectorStyle = one.DisplayLayout.RowConnectorStyle
            Assert.NotEqual(oneStyle, two.DisplayLayout.RowConnectorStyle)
            Field(Of Button)(form, "cmdSwap").PerformClick()
            Assert.Equal(oneStyle, two.DisplayLayout.RowConnectorStyle)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' Add Row: the spacing editor's "{double:-2.0:c}" mask (a sign and two digits) shows the number, and a number typed into it is the grid's spacing.
    <Fact>
    Public Sub AddRow_SpacingTypedIntoTheNumberMask_SetsTheGridsSpacing()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAddRow = OpenSample(Of frmAddRow)(explorer, "AddRow", New List(Of String))
            Dim editor As UltraNumericEditor = Field(Of UltraNumericEditor)(form, "ultraNumericEditorAddRowSpacingBefore")
            Assert.Equal("0", editor.Text)
            Dim box As TextBox = editor.Controls.OfType(Of TextBox)().Single()
            box.SelectAll()
            ' Each character reaches the editor's box as the keyboard sends it (WM_CHAR).
            For Each c As Char In "15"
                GetType(TextBox).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, New Object() {Message.Create(box.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
            Next
            Invoke(editor, "OnLeave", EventArgs.Empty)
            Assert.Equal("15", editor.Text)
            Assert.Equal(15, Field(Of UltraGrid)(form, "UltraGrid1").DisplayLayout.Override.TemplateAddRowSpacingBefore)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' Misc Features 5.1, Combo Sorting and Filtering: the arrow drops the combo's rows down under it as the grid of their columns
    ' under headers; a click on the StateCode header sorts the list by code, and Down and Enter pick its first row (Alaska, AK).
    <Fact>
    Public Sub MiscFeatures51_ComboList_ShowsTheColumns_AndAHeaderClickSortsIt()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm51MiscFeatures = OpenSample(Of frm51MiscFeatures)(explorer, "MiscFeatures51", New List(Of String))
            form.ultraTabControl_Main.SelectedTab = form.ultraTabControl_Main.Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab)().First(Function(t) t.TabPage Is form.ultraTabPage_Main_ComboSorting)
            Dim combo As UltraCombo = form.ultraComboSortInUC
            Invoke(combo, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, combo.Width - 5, 5, 0))
            Dim list As UltraGrid = form.Controls.OfType(Of UltraGrid)().Single(Function(g) g.Visible)
            Assert.Equal(combo.PointToScreen(New System.Drawing.Point(0, combo.Height)), list.PointToScreen(System.Drawing.Point.Empty))
            Dim header As System.Drawing.Rectangle = list.DisplayLayout.Bands(0).Columns("StateCode").Header.GetUIElement().Rect
            Assert.True(list.DisplayLayout.Bands(0).Columns("State").Header.GetUIElement().Rect.Left >= header.Right)
            Invoke(list, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, header.X + 5, header.Y + 5, 0))
            Invoke(list, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, header.X + 5, header.Y + 5, 0))
            Assert.True(combo.IsDroppedDown)
            Invoke(combo, "OnKeyDown", New KeyEventArgs(Keys.Down))
            Invoke(combo, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            Assert.False(list.Visible)
            Assert.Equal("Alaska", combo.Text)
            Assert.Equal("AK", combo.Value)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
