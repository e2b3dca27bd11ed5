Imports System.Collections.Generic
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' TopFixed summaries, the add-row prompt, the column chooser, a click on a drop-down cell,
' the empty rows' looks and the Appearances sample's menu.
Public Class GridSamplesRedrawTests

    Private Shared Sub Press(ByVal grid As UltraGrid, ByVal x As Integer, ByVal y As Integer)
        Invoke(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    ''' <summary>How many pixels of what the screen shows of the control the test picks, once the screen shows at least the least (or after some seconds).</summary>
    Private Shared Function ScreenPixels(ByVal c As Control, ByVal pick As Func(Of Color, Boolean), ByVal least As Integer) As Integer
        Dim count As Integer = 0
        For attempt As Integer = 1 To 40
            Application.DoEvents()
            Threading.Thread.Sleep(50)
            count = 0
            Using shot As New Bitmap(c.Width, c.Height)
                Using graphics As Graphics = Graphics.FromImage(shot)
                    graphics.CopyFromScreen(c.PointToScreen(Point.Empty), Point.Empty, c.Size)
                End Using
                For x As Integer = 0 To shot.Width - 1
                    For y As Integer = 0 To shot.Height - 1
                        If pick(shot.GetPixel(x, y)) Then count += 1
                    Next
                Next
            End Using
            If count >= least Then Exit For
        Next
        Return count
    End Function

    ' frmSummaries52 (not grouped), TopFixed: the rows scroll under the summaries, which stay where they were above the first row.
    <Fact>
    Public Sub Summaries_TopFixedSummariesStayWhileTheRowsScroll()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmSummaries52 = OpenSample(Of frmSummaries52)(explorer, "Summaries52", New List(Of String))
            form.ultraCheckEditorOutlookGroupBy.Checked = False
            Dim grid As UltraGrid = form.UltraGrid1
            Dim rows As List(Of UltraGridRow) = grid.Rows.Cast(Of UltraGridRow)().ToList()
            Dim firstTop As Integer = RowBounds(grid, rows(0)).Top
            Invoke(grid, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 100, firstTop + 5, -120))
            Assert.True(RowBounds(grid, rows(0)).IsEmpty)
            Assert.Equal(firstTop, rows.Select(Function(r) RowBounds(grid, r)).Where(Function(b) Not b.IsEmpty).Min(Function(b) b.Top))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmAddRow: a prompt typed in the sample shows at once, in its appearance's bold maroon.
    <Fact>
    Public Sub AddRow_TypedPromptShowsAtOnceInBold()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAddRow = OpenSample(Of frmAddRow)(explorer, "AddRow", New List(Of String))
            Dim grid As UltraGrid = form.UltraGrid1
            Dim prompt As String = "Click here to add a new customer to the list"
            Dim maroon As Func(Of Color, Boolean) = Function(p) CInt(p.R) - p.G > 60 AndAlso Math.Abs(CInt(p.G) - p.B) < 12
            Dim ink As Func(Of FontStyle, Integer) = Function(style)
                                                         Using picture As New Bitmap(grid.Width, 40), font As New Font(grid.Font, style), graphics As Graphics = Graphics.FromImage(picture)
                                                             graphics.Clear(Color.White)
                                                             TextRenderer.DrawText(graphics, prompt, font, Point.Empty, Color.Maroon)
                                                             Return Enumerable.Range(0, picture.Width).Sum(Function(x) Enumerable.Range(0, picture.Height).Count(Function(y) maroon(picture.GetPixel(x, y))))
                                                         End Using
                                                     End Function
            Dim bold As Integer = ink(FontStyle.Bold)
            Assert.True(bold * 9 \ 10 > ink(FontStyle.Regular))
            grid.Refresh()
            form.ultraTextEditorAddRowPrompt.Text = prompt
            Assert.InRange(ScreenPixels(grid, maroon, bold * 9 \ 10), bold * 9 \ 10, bold * 11 \ 10)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmColumnChooser: a caption typed for the column shows in the chooser's list at once; Exclude From Column Chooser takes it out.
    <Fact>
    Public Sub ColumnChooser_CaptionAndExclusionShowAtOnce()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnChooser = OpenSample(Of frmColumnChooser)(explorer, "ColumnChooser", New List(Of String))
            Dim list As CheckedListBox = form.ultraGridColumnChooser1.Controls.OfType(Of CheckedListBox)().Single()
            Assert.Equal("CustomerID", list.Items(0))
            form.ultraTextEditorColumnCaption.Text = "Customer code"
            Assert.Equal("Customer code", list.Items(0))
            form.ultraCheckEditorExcludeFromColumnChooser.Checked = True
            Assert.Equal("CompanyName", list.Items(0))
            Assert.False(list.Items.Contains("Customer code"))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmUltraDropDown: a click on a Product cell's text edits it without dropping the list (Enter leaves the line as it was); a click
    ' on the cell's button drops the list.
    <Fact>
    Public Sub DropDownColumn_AClickOnTheTextEditsAndTheButtonDropsTheList()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmUltraDropDown = OpenSample(Of frmUltraDropDown)(explorer, "UltraDropDown", New List(Of String))
            Dim grid As UltraGrid = form.ultraGrid1
            Dim line As UltraGridRow = grid.Rows(0).ChildBands(0).Rows(0).ChildBands(0).Rows(1)
            Dim quantity As Object = line.Cells("Quantity").Value
            Dim r As Rectangle = line.Cells("ProductID").GetUIElement(Nothing, Nothing).Rect
            Dim listShown As Func(Of Boolean) = Function() form.Controls.OfType(Of UltraGrid)().Any(Function(l) l IsNot grid AndAlso l.Visible)
            Press(grid, r.X + 5, r.Y + r.Height \ 2)
            Dim edit As ComboBox = grid.Controls.OfType(Of ComboBox)().Single()
            Assert.Equal(ComboBoxStyle.DropDown, edit.DropDownStyle)
            Assert.False(listShown())
            Invoke(edit, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            Assert.Equal(quantity, line.Cells("Quantity").Value)
            Press(grid, r.Right - 5, r.Y + r.Height \ 2)
            Assert.True(listShown())
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmEmptyRows: the empty rows' Row Appearance colour set (as the sample's property window sets it) shows at once.
    <Fact>
    Public Sub EmptyRows_RowAppearanceColourShowsAtOnce()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmEmptyRows = OpenSample(Of frmEmptyRows)(explorer, "EmptyRows", New List(Of String))
            Dim grid As UltraGrid = form.UltraGrid1
            Dim green As Func(Of Color, Boolean) = Function(p) p.ToArgb() = Color.LightGreen.ToArgb()
            grid.Refresh()
            Assert.Equal(0, ScreenPixels(grid, green, 0))
            grid.DisplayLayout.EmptyRowSettings.RowAppearance.BackColor = Color.LightGreen
            Assert.True(ScreenPixels(grid, green, 1000) >= 1000)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmAppearances: the grid's right-click menu names each of its items.
    <Fact>
    Public Sub Appearances_TheGridsMenuItemsHaveCaptions()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAppearances = OpenSample(Of frmAppearances)(explorer, "Appearances", New List(Of String))
            Dim menu As ContextMenu = form.ContextMenu1
            Assert.Equal({"Cell Appearance...", "Row Appearances", "Column Appearances"}, menu.MenuItems.Cast(Of MenuItem)().Select(Function(i) i.Text).ToArray())
            Assert.Equal({"Row Appearance...", "Row Selector Appearance...", "Row Preview Appearance..."}, menu.MenuItems(1).MenuItems.Cast(Of MenuItem)().Select(Function(i) i.Text).ToArray())
            Assert.Equal({"Header Appearance...", "Column Cell Appearance..."}, menu.MenuItems(2).MenuItems.Cast(Of MenuItem)().Select(Function(i) i.Text).ToArray())
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
