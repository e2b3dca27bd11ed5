' Checks, by drawing and layout, what the grid shows after a setting changes on the misc-features
' sample's tabs and on the rotated headers form. Open52Tab opens the sample, switches to one tab
' and hands back the form's grid. Pick then changes a combo on that same form, so it must run
' after Open52Tab. Each test measures header or cell rectangles, or the brightness of drawn
' pixels, once before and once after the change. It compares the two measurements, and the finally
' block disposes the explorer.
Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports SamplesExplorer
Imports Xunit

' Grid settings of frm52MiscFeatures' tabs and the rotated headers form, as the grid shows them.
Public Class GridLooksTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each fact, so every test gets its own explorer.
    ''' </summary>
    Private explorer As frmMain = NewExplorer()
    ''' <summary>
    ''' Set by Open52Tab and read by Pick and the tests' Field lookups.
    ''' </summary>
    Private form As frm52MiscFeatures

    Private Function Open52Tab(ByVal key As String) As UltraGrid
        form = OpenSample(Of frm52MiscFeatures)(explorer, "MiscFeatures52", New List(Of String))
        Dim tabs As UltraTabControl = Field(Of UltraTabControl)(form, "tabControl")
        tabs.SelectedTab = tabs.Tabs(key)
        ' Lets the pending messages from the tab switch run before the grid is read.
        Application.DoEvents()
        Return Field(Of UltraGrid)(form, "grid")
    End Function

    Private Sub Pick(ByVal combo As String, ByVal name As String)
        Dim cmb As UltraCombo = Field(Of UltraCombo)(form, combo)
        ' Matches the row by its list object's text; First throws if no row matches, which fails
        ' the test.
        cmb.SelectedRow = cmb.Rows.Cast(Of UltraGridRow)().First(Function(r) r.ListObject.ToString() = name)
    End Sub

    Private Shared Function HeaderRect(ByVal g As UltraGrid, ByVal key As String) As Rectangle
        ' Refresh first so the header's UI element reflects the setting just changed.
        g.Refresh()
        Return g.DisplayLayout.Bands(0).Columns(key).Header.GetUIElement().Rect
    End Function

    ' The grid as drawn.
    Private Shared Function Picture(ByVal g As Control) As Bitmap
        ' The caller owns the bitmap; Darkest disposes its copy.
        Dim drawn As New Bitmap(g.Width, g.Height)
        g.DrawToBitmap(drawn, New Rectangle(Point.Empty, drawn.Size))
        Return drawn
    End Function

    ' The darkest brightness of the grid's pixels in the rectangle, as drawn.
    Private Shared Function Darkest(ByVal g As Control, ByVal r As Rectangle) As Single
        Using drawn As Bitmap = Picture(g)
            ' GetBrightness runs from 0 (black) to 1 (white), and Min keeps the darkest pixel. An
            ' empty rectangle gives an empty sequence, and Min throws on it.
            Return (From x In Enumerable.Range(r.X, r.Width) From y In Enumerable.Range(r.Y, r.Height) Select drawn.GetPixel(x, y).GetBrightness()).Min()
        End Using
    End Function

    <Fact>
    Public Sub HideTheCaption_ShowsTheCaptionAboveTheGridUnlessFalse()
        Try
            Dim g As UltraGrid = Open52Tab("hideTheCaption")
            Dim shown As Integer = HeaderRect(g, "fname").Y
            Pick("cmbHideTheCaption_Value", "False")
            ' Hiding the caption should lift the header by one font line plus 6 pixels. For
            ' example, a header at Y 40 with a 13-pixel font is expected at Y 21.
            Assert.Equal(shown - g.Font.Height - 6, HeaderRect(g, "fname").Y)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub WrapHeaderText_MakesTheHeaderAsHighAsTheWrappedCaption()
        Try
            Dim g As UltraGrid = Open52Tab("wrapHeaderText")
            Dim box As Infragistics.Win.UltraWinEditors.UltraCheckEditor = Field(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(form, "chkWrapHeaderText_Wrapped")
            box.Checked = False
            Dim oneLine As Integer = HeaderRect(g, "custID").Height
            box.Checked = True
            ' The wrapped caption must take at least three of the single-line header's heights.
            Assert.True(HeaderRect(g, "custID").Height >= 3 * oneLine)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RowNumbers_NumberTheRowSelectorsAtTheirWidth()
        Try
            Dim g As UltraGrid = Open52Tab("rowNumbers")
            Dim track As TrackBar = Field(Of TrackBar)(form, "trkRowNumbers_RowSelectorWidth")
            track.Value = 20
            Dim left As Integer = g.Rows(0).Cells("custID").GetUIElement(Nothing, Nothing).Rect.X
            track.Value = 40
            Dim cell As Rectangle = g.Rows(0).Cells("custID").GetUIElement(Nothing, Nothing).Rect
            ' Widening the row selectors from 20 to 40 pixels must push the first cell right by
            ' the same 20.
            Assert.Equal(left + 20, cell.X)
            ' A 10-pixel strip ending 2 pixels left of the cell, inset 3 at top and bottom, lies
            ' inside the row selector. With cell.X at 60 it spans x 48 to 57.
            Dim number As New Rectangle(cell.X - 12, cell.Y + 3, 10, cell.Height - 6)
            ' Above 0.5 means nothing dark is drawn there yet; below 0.3 after RowIndex means a
            ' number appeared.
            Assert.True(Darkest(g, number) > 0.5)
            Pick("cmbRowNumbers_RowSelectorNumberStyle", "RowIndex")
            Assert.True(Darkest(g, number) < 0.3)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ColumnMoving_AllowAll_MovesAHeaderDroppedOnAnother()
        Try
            Dim g As UltraGrid = Open52Tab("columnMovingAndSpanResizing")
            Pick("cmbColumnMovingAndSpanResizing_ColumnMoving", "AllowAll")
            Dim from As Rectangle = HeaderRect(g, "custID"), onto As Rectangle = HeaderRect(g, "lname")
            ' Calls Control's protected mouse handlers through reflection. The press lands 5
            ' pixels inside custID's left edge, and the move and release land 5 pixels inside
            ' lname's right edge. Y stays at the header row throughout.
            For Each [step] As Tuple(Of String, Integer) In {Tuple.Create("OnMouseDown", from.X + 5), Tuple.Create("OnMouseMove", onto.Right - 5), Tuple.Create("OnMouseUp", onto.Right - 5)}
                GetType(Control).GetMethod([step].Item1, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, New Object() {New MouseEventArgs(MouseButtons.Left, 1, [step].Item2, from.Y + 5, 0)})
            Next
            Dim columns As ColumnsCollection = g.DisplayLayout.Bands(0).Columns
            ' The dropped column must end up just after lname and before firstContact.
            Assert.InRange(columns("custID").Header.VisiblePosition, columns("lname").Header.VisiblePosition + 1, columns("firstContact").Header.VisiblePosition - 1)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ButtonAndRowSelectorStyles_DrawTheirOwnLooks()
        Try
            Dim g As UltraGrid = Open52Tab("buttonStyleProperty")
            Dim button As Rectangle = g.Rows(1).Cells("fname").GetUIElement(Nothing, Nothing).Rect
            Dim face As New Point(button.X + 4, button.Y + 4)
            ' Mono draws the system button's face dithered, every second pixel in the control colour.
            Dim drawn As Bitmap = Picture(g)
            Assert.Contains(SystemColors.Control.ToArgb(), {drawn.GetPixel(face.X, face.Y).ToArgb(), drawn.GetPixel(face.X + 1, face.Y).ToArgb()})
            Pick("cmbButtonStyleProperty_Styles", "FlatBorderless")
            Assert.NotEqual(SystemColors.Control.ToArgb(), Picture(g).GetPixel(face.X, face.Y).ToArgb())
            Open52Tab("headerAndRowSelectorStyles")
            Dim cell As Rectangle = g.Rows(1).Cells("custID").GetUIElement(Nothing, Nothing).Rect
            Pick("cmbHeaderAndRowSelectorStyles_RowSelectorStyle", "Windows7")
            ' Four pixels left of the cell fall in the row selector, which must no longer be the
            ' plain control colour.
            Assert.NotEqual(SystemColors.Control.ToArgb(), Picture(g).GetPixel(cell.X - 4, cell.Y + 4).ToArgb())
        Finally
            explorer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RotatedHeaders_VerticalColumnCaptionsMakeTheHeadersHigher()
        Dim f As New frmRotatedHeaders()
        Try
            f.Show()
            Dim g As UltraGrid = Field(Of UltraGrid)(f, "ultraGrid1")
            Dim oneLine As Integer = HeaderRect(g, "Name").Height
            Field(Of CheckBox)(f, "cbColumnVertical").Checked = True
            ' The resolved orientation is checked first, so a height failure isn't mistaken for an
            ' orientation failure.
            Assert.Equal(TextFlowDirection.Vertical, g.DisplayLayout.Bands(0).Columns("Name").Header.TextOrientationResolved.FlowDirection)
            ' Vertical captions must make the header at least four of its horizontal heights.
            Assert.True(HeaderRect(g, "Name").Height >= 4 * oneLine)
        Finally
            f.Dispose()
            explorer.Dispose()
        End Try
    End Sub
End Class
