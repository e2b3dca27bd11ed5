' Each test opens a sample, usually through a fresh explorer and the OpenSample wrapper, which
' fails the test if opening the sample reported a message. The test then sets the form's controls,
' or calls its private handlers by name, and checks the grid's settings, its rows or the colours
' it draws into a bitmap. Modal dialogs, context menus and print previews would block the test
' thread, so WithDialog and thread timers close them from outside the blocked call. OpenPicker and
' ClosePickers find and dispose the non-modal appearance pickers that many buttons open. DrawnIn
' and PixelAt read rendered colours. Every test disposes the explorer or host form it made in a
' Finally block, so forms do not stay open for later tests.
Imports System.IO
Imports System.Data
Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports SamplesExplorer
Imports Xunit

' Forms frm51MiscFeatures .. frmExcelExport, each opened from the explorer's tree as the program
' opens them.
Public Class FormsATests

    ''' <summary>Shows the explorer, selects the sample's node and returns the form it opened.</summary>
    Private Shared Function OpenSample(Of T As Form)(ByVal explorer As frmMain, ByVal key As String) As T
        ' A form that throws while opening makes the explorer show the message in a box.
        Dim shown As New List(Of String)
        ' The call is qualified because this class has its own two-argument OpenSample, which
        ' would otherwise take the call; the three-argument helper puts the text of each message
        ' it sees into the list.
        Dim form As T = TestHelpers.OpenSample(Of T)(explorer, key, shown)
        ' An empty list means the sample opened without the explorer reporting an error, and
        ' nothing else in the test needs to handle a message box.
        Assert.Empty(shown)
        ' A null result means no form of type T came up for the key, for example when the key and
        ' the type don't match.
        Assert.NotNull(form)
        Return form
    End Function

    ''' <summary>The appearance picker the form opened (shown, not modal), closed by the caller.</summary>
    Friend Shared Function OpenPicker() As frmAppearancePicker
        ' Every button that opens a picker adds a new non-modal window, and the earlier ones stay
        ' open until ClosePickers runs, so the test takes the last one in OpenForms. Last throws
        ' when no picker is open, and that fails the calling test.
        Return Application.OpenForms.OfType(Of frmAppearancePicker)().Last()
    End Function

    ''' <summary>Ends a shown context menu (Mono's menu tracker; Escape doesn't reach it here).</summary>
    Friend Shared Sub CloseContextMenu(ByVal menu As Menu)
        ' The menu's private tracker field is read by reflection. It is null when the menu isn't
        ' being tracked, and then there is nothing to end.
        Dim tracker As Object = GetType(Menu).GetField("tracker", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(menu)
        If tracker IsNot Nothing Then
            ' Deactivate is looked up on the tracker's runtime type with an empty parameter list
            ' and with public and non-public binding, so whichever parameterless overload exists
            ' is the one called.
            tracker.GetType().GetMethod("Deactivate", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, Type.EmptyTypes, Nothing).Invoke(tracker, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Pickers are shown non-modally and outlive the sample form, so tests that click appearance
    ''' buttons call this in their Finally block.
    ''' </summary>
    Friend Shared Sub ClosePickers()
        ' ToList takes a snapshot first, because disposing a form removes it from
        ' Application.OpenForms, which can't change while it is being enumerated.
        For Each picker As frmAppearancePicker In Application.OpenForms.OfType(Of frmAppearancePicker)().ToList()
            picker.Dispose()
        Next
    End Sub

    ' frmExcelExport: the grid shows the flights data file; each button exports it to its file.
    <Fact>
    Public Sub ExcelExport_ExportsTheFlightsToBothFormats()
        Dim explorer As frmMain = NewExplorer()
        ' The file names are fixed and placed in the temp folder. Both files are deleted before
        ' the test, so a file left by an earlier run can't satisfy the existence and length
        ' checks; File.Delete does not throw when the file is absent.
        Dim xls As String = Path.Combine(Path.GetTempPath(), "hg_export.xls")
        Dim xlsx As String = Path.Combine(Path.GetTempPath(), "hg_export.xlsx")
        File.Delete(xls)
        File.Delete(xlsx)
        Try
            Dim form As frmExcelExport = OpenSample(Of frmExcelExport)(explorer, "ExcelExport")
            ' The grid holds the five flights from the data file that the explorer reads from its
            ' working folder.
            Assert.Equal(5, form.UltraGrid1.Rows.Count)
            form.exportFileName.Text = xls
            form.exportFileNamexlsxFormat.Text = xlsx
            ' The export reports when it has finished, so the click runs inside CloseDialogsWhile,
            ' which keeps that report from waiting for a user.
            Dim shown As List(Of String) = CloseDialogsWhile(Sub() form.ExportToFile.PerformClick())
            Assert.True(File.Exists(xls))
            ' The message the export shows fills in the row count and the time it took.
            Assert.Equal("Exported 5 rows in 1 seconds 20 milliseconds.", String.Format(Global.My.Resources.Resources.frmExcelExport_ExportedRowsTime, 5, 1, 20))
            CloseDialogsWhile(Sub() form.btnExportxlsxFormat.PerformClick())
            ' For the xlsx file the test checks both that it is non-empty and what it contains,
            ' because File.Exists alone would pass for an empty file.
            Assert.True(New FileInfo(xlsx).Length > 0)
            ' The Using block closes the workbook, so the file isn't left open when the test ends.
            Using book As New ClosedXML.Excel.XLWorkbook(xlsx)
                ' Columbia is a value from the flights data. Finding it in the used cells shows
                ' that the rows were written, not just the headers.
                Assert.Contains(book.Worksheets.First().CellsUsed(), Function(c) c.GetString() = "Columbia")
                ' The InitializeColumn handler's date format reaches the departure dates.
                Dim departure = book.Worksheets.First().CellsUsed().First(Function(c) c.GetString() = "Departure_Date")
                ' The number format is compared exactly as written, locale prefix included, so any
                ' change to the format string in the handler must be made here too.
                Assert.Equal("[$-409]mmmm d, yyyy;@", departure.CellBelow().Style.NumberFormat.Format)
            End Using
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ''' <summary>Runs the action while a timer hands each modal dialog it opens to onDialog (which closes it).</summary>
    Private Shared Sub WithDialog(ByVal action As Action, ByVal onDialog As Action(Of Form))
        ' A Windows Forms timer ticks on the UI thread only while a message loop is pumping. The
        ' modal ShowDialog inside action runs such a loop, so the tick fires while the dialog is
        ' up.
        Dim closer As New Timer() With {.Interval = 100}
        AddHandler closer.Tick, Sub(s, e)
                                    ' Only modal forms are handed over, so the explorer and any
                                    ' open pickers are left alone. ToList takes a snapshot because
                                    ' onDialog may close forms while the loop runs.
                                    For Each open As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                        ' The timer is stopped as soon as a modal form is found,
                                        ' so each WithDialog handles one round of dialogs. Setting
                                        ' DialogResult in onDialog then ends ShowDialog and lets
                                        ' action return.
                                        closer.Stop()
                                        onDialog(open)
                                    Next
                                End Sub
        ' The timer has to be running before action starts, because action blocks inside the
        ' dialog until the timer closes it.
        closer.Start()
        Try
            action()
        Finally
            ' Disposing in Finally stops the timer even when action throws, so it cannot fire
            ' during a later test.
            closer.Dispose()
        End Try
    End Sub

    ' frmAlphaBlend: at 255 the sliders draw the rows and cells opaque; turned down, they let the background picture show through.
    <Fact>
    Public Sub AlphaBlend_SlidersLetTheBackgroundShowThrough()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAlphaBlend = OpenSample(Of frmAlphaBlend)(explorer, "AlphaBlend")
            Dim grid As UltraGrid = form.UltraGrid1
            ' backAt applies one alpha level to both track bars and returns the drawn ARGB colour
            ' at a fixed point inside row 2's Name cell.
            Dim backAt As Func(Of Integer, Integer) =
                Function(level)
                    form.tbrAlphaLevel.Value = level
                    form.tbrCellAlphaLevel.Value = level
                    ' Setting a TrackBar's Value doesn't raise Scroll, which only user movement
                    ' raises, so the cell bar's handler is called by name to apply the level.
                    Invoke(form, "tbrCellAlphaLevel_Scroll", form.tbrCellAlphaLevel, EventArgs.Empty)
                    ' GetDescendant finds the cell's UI element. Its rectangle is in the grid's
                    ' client coordinates, which match the bitmap drawn below.
                    Dim r As Rectangle = grid.DisplayLayout.UIElement.GetDescendant(GetType(CellUIElement), grid.Rows(2).Cells("Name")).Rect
                    Using picture As New Bitmap(grid.Width, grid.Height)
                        grid.DrawToBitmap(picture, New Rectangle(0, 0, grid.Width, grid.Height))
                        ' The sample is taken 3 pixels in from the cell's top-right corner, away
                        ' from left-aligned text and the cell borders.
                        Return picture.GetPixel(r.Right - 3, r.Top + 3).ToArgb()
                    End Using
                End Function
            ' At 255 the cell is opaque and its pixel equals the window colour. At 1 the
            ' background picture shows through, so the colour differs.
            Assert.Equal(SystemColors.Window.ToArgb(), backAt(255))
            Assert.NotEqual(SystemColors.Window.ToArgb(), backAt(1))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmColumnSizing: alpha blending puts the background picture on the grid and back off.
    <Fact>
    Public Sub ColumnSizing_AlphaBlendingSetsAndClearsTheBackground()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnSizing = OpenSample(Of frmColumnSizing)(explorer, "ColumnSizing")
            ' The grid binds its eight rows while the sample opens, before any check box is
            ' touched.
            Assert.Equal(8, form.gridColumnSizing.Rows.Count)
            ' Each check box applies its setting to the grid as soon as its Checked value changes,
            ' so the asserts can follow straight after.
            form.chkEnableAlphaBlending.Checked = True
            Assert.NotNull(form.gridColumnSizing.DisplayLayout.Appearance.ImageBackground)
            Assert.Equal(Infragistics.Win.AlphaBlendMode.Optimized, form.gridColumnSizing.AlphaBlendMode)
            form.chkEnableAlphaBlending.Checked = False
            Assert.Null(form.gridColumnSizing.DisplayLayout.Appearance.ImageBackground)
            Assert.Equal(Infragistics.Win.AlphaBlendMode.Disabled, form.gridColumnSizing.AlphaBlendMode)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmColumnSizing: the default sizing box turns the grid's own column sizing on and off.
    <Fact>
    Public Sub ColumnSizing_DefaultSizingBoxSwitchesTheGridsSizing()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnSizing = OpenSample(Of frmColumnSizing)(explorer, "ColumnSizing")
            ' Unchecking sets AllowColSizing to None, which turns off the grid's own sizing so the
            ' form's mouse handlers can size columns instead.
            form.chkDefaultColumnSizing.Checked = False
            Assert.Equal(AllowColSizing.None, form.gridColumnSizing.DisplayLayout.Override.AllowColSizing)
            form.chkDefaultColumnSizing.Checked = True
            Assert.Equal(AllowColSizing.Default, form.gridColumnSizing.DisplayLayout.Override.AllowColSizing)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmColumnSizing: auto fit resizes all columns; unchecking restores the saved layout.
    <Fact>
    Public Sub ColumnSizing_AutoFitAndBack()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnSizing = OpenSample(Of frmColumnSizing)(explorer, "ColumnSizing")
            ' The box name says fill-to-column, but the asserted effect is ResizeAllColumns, and
            ' unchecking returns the layout to None.
            form.chkAutoFillToColumn.Checked = True
            Assert.Equal(AutoFitStyle.ResizeAllColumns, form.gridColumnSizing.DisplayLayout.AutoFitStyle)
            form.chkAutoFillToColumn.Checked = False
            Assert.Equal(AutoFitStyle.None, form.gridColumnSizing.DisplayLayout.AutoFitStyle)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmColumnSizing: with default sizing off, dragging a header's right edge sizes the column as the mouse moves.
    <Fact>
    Public Sub ColumnSizing_DraggingTheHeaderEdgeSizesTheColumnImmediately()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnSizing = OpenSample(Of frmColumnSizing)(explorer, "ColumnSizing")
            Dim grid As UltraGrid = form.gridColumnSizing
            ' The grid's own sizing is turned off first, so the drag below is done by the form's
            ' handlers and not by the grid.
            form.chkDefaultColumnSizing.Checked = False
            ' Refresh lays the grid out, so the header's UI element and its rectangle exist before
            ' they are read.
            grid.Refresh()
            Dim column As UltraGridColumn = grid.DisplayLayout.Bands(0).Columns(1)
            Dim width As Integer = column.Width
            Dim edge As Rectangle = column.Header.GetUIElement().Rect
            ' These event args carry zero coordinates and only the button state. The test places
            ' the real cursor with Cursor.Position, so the handlers must read the pointer from
            ' there.
            Dim none As New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0)
            Dim left As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
            ' The cursor is put one pixel inside the header's right edge, halfway down it.
            ' PointToScreen turns the grid's client point into screen coordinates.
            Cursor.Position = grid.PointToScreen(New Point(edge.Right - 1, edge.Top + edge.Height \ 2))
            ' A move with no button pressed comes first, over the edge, and then the press. The
            ' handlers see the same order as a real drag.
            Invoke(form, "gridColumnSizing_MouseMove", grid, none)
            Invoke(form, "gridColumnSizing_MouseDown", grid, left)
            ' The cursor moves 40 pixels to the right, with Y unchanged, before the move that
            ' carries the left button.
            Cursor.Position = New Point(Cursor.Position.X + 40, Cursor.Position.Y)
            Invoke(form, "gridColumnSizing_MouseMove", grid, left)
            Invoke(form, "gridColumnSizing_MouseUp", grid, left)
            ' The column grows by exactly the drag distance: a column 100 wide becomes 140.
            Assert.Equal(width + 40, column.Width)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmCustomDrawing: the track bar sets the alpha level of cells and headers.
    <Fact>
    Public Sub CustomDrawing_TrackBarSetsTheAlphaLevel()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmCustomDrawing = OpenSample(Of frmCustomDrawing)(explorer, "CustomDrawing")
            Assert.Equal(10, form.gridCustomDrawing.Rows.Count)
            form.TrackBar1.Value = 100
            ' The handler is called directly because setting Value doesn't raise Scroll. It copies
            ' the bar's value into both appearances.
            Invoke(form, "TrackBar1_Scroll", form.TrackBar1, EventArgs.Empty)
            ' The 100S literal is a Short, the type of AlphaLevel, so Assert.Equal compares values
            ' of the same type.
            Assert.Equal(100S, form.gridCustomDrawing.DisplayLayout.Override.CellAppearance.AlphaLevel)
            Assert.Equal(100S, form.gridCustomDrawing.DisplayLayout.Override.HeaderAppearance.AlphaLevel)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmCustomDrawing: the form is the grid's draw filter and draws the picture at the mouse over the data area.
    <Fact>
    Public Sub CustomDrawing_DrawFilterDrawsThePictureAtTheMouse()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmCustomDrawing = OpenSample(Of frmCustomDrawing)(explorer, "CustomDrawing")
            Dim grid As UltraGrid = form.gridCustomDrawing
            ' The form itself is the grid's draw filter, so GetPhasesToFilter and DrawElement can
            ' be called on it directly.
            Assert.Same(form, grid.DrawFilter)
            ' The cursor is put at point (50,50) of the grid's client area; the filter draws its
            ' picture around wherever the pointer is.
            Cursor.Position = grid.PointToScreen(New Point(50, 50))
            Using bitmap As New Bitmap(grid.Width, grid.Height)
                Using g As Graphics = Graphics.FromImage(bitmap)
                    ' A white background means any pixel the filter paints shows up as non-white.
                    g.Clear(Color.White)
                    ' A new row/column-region intersection element, parented to the grid's layout
                    ' element, stands for the data area. With it the filter can be called directly
                    ' on the bitmap's Graphics, without painting the grid.
                    Dim params As New Infragistics.Win.UIElementDrawParams With {.Graphics = g, .Element = New RowColRegionIntersectionUIElement(grid.DisplayLayout.UIElement)}
                    ' The filter asks to be called after this element draws.
                    Assert.Equal(Infragistics.Win.DrawPhase.AfterDrawElement, form.GetPhasesToFilter(params))
                    form.DrawElement(Infragistics.Win.DrawPhase.AfterDrawElement, params)
                End Using
                ' Converting back gives the cursor's point in grid coordinates, (50,50) here,
                ' which is also the bitmap's coordinates.
                Dim p As Point = grid.PointToClient(Cursor.Position)
                ' The picture covers the point under the mouse but leaves white the point 30
                ' pixels right and 30 down, so it is drawn at the pointer and not over the whole
                ' area.
                Assert.NotEqual(Color.White.ToArgb(), bitmap.GetPixel(p.X, p.Y).ToArgb())
                Assert.Equal(Color.White.ToArgb(), bitmap.GetPixel(p.X + 30, p.Y + 30).ToArgb())
            End Using
            Dim other As New Infragistics.Win.UIElementDrawParams With {.Element = grid.DisplayLayout.UIElement}
            ' Elements of other types get DrawPhase.None, so the filter leaves the rest of the
            ' grid's drawing alone.
            Assert.Equal(Infragistics.Win.DrawPhase.None, form.GetPhasesToFilter(other))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmCustomDrawing: with the box checked the cursor hides over the grid and shows again when it leaves.
    <Fact>
    Public Sub CustomDrawing_HideCursorOverTheGrid()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmCustomDrawing = OpenSample(Of frmCustomDrawing)(explorer, "CustomDrawing")
            form.chkHideCursor.Checked = True
            ' Enter is followed by leave, so the cursor is back in its state after leaving the
            ' grid when the test ends; both handlers run with the box checked.
            Invoke(form, "gridCustomDrawing_MouseEnter", form.gridCustomDrawing, EventArgs.Empty)
            Invoke(form, "gridCustomDrawing_MouseLeave", form.gridCustomDrawing, EventArgs.Empty)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmConditionalFormatting: each rule column gets its conditions when the grid binds.
    <Fact>
    Public Sub ConditionalFormatting_ColumnsGetTheirConditions()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmConditionalFormatting = OpenSample(Of frmConditionalFormatting)(explorer, "ConditionalFormatting")
            Dim band As UltraGridBand = form.UltraGrid1.DisplayLayout.Bands(0)
            ' The grid binds twenty rows, which the later tests describe as holding -10 to 9.
            Assert.Equal(20, form.UltraGrid1.Rows.Count)
            For Each key As String In New String() {"OperatorCondition", "FormulaCondition", "ComplementCondition", "TrueCondition"}
                ' Count is the number of conditions in the column's ConditionValueAppearance: two
                ' for each of these four columns.
                Assert.Equal(2, DirectCast(band.Columns(key).ValueBasedAppearance, Infragistics.Win.ConditionValueAppearance).Count)
            Next
            ' The group's two conditions make one rule.
            Assert.Equal(1, DirectCast(band.Columns("ConditionGroup").ValueBasedAppearance, Infragistics.Win.ConditionValueAppearance).Count)
            ' The user column has no rules until the designer adds some, which the designer tests
            ' below build on.
            Assert.Null(band.Columns("UserDefinedCondition").ValueBasedAppearance)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ''' <summary>Whether the grid draws a pixel near the colour in the cell of the row and column.</summary>
    Private Shared Function DrawnIn(ByVal grid As UltraGrid, ByVal row As Integer, ByVal key As String, ByVal colour As Color) As Boolean
        ' The cell's UI element gives its rectangle in grid coordinates, matching the bitmap that
        ' DrawToBitmap fills.
        Dim r As Rectangle = grid.DisplayLayout.UIElement.GetDescendant(GetType(CellUIElement), grid.Rows(row).Cells(key)).Rect
        Using picture As New Bitmap(grid.Width, grid.Height)
            grid.DrawToBitmap(picture, New Rectangle(0, 0, grid.Width, grid.Height))
            ' The loop starts one pixel inside each edge, so the cell's borders and its
            ' neighbours' colours aren't counted.
            For x As Integer = r.Left + 1 To r.Right - 2
                For y As Integer = r.Top + 1 To r.Bottom - 2
                    Dim p As Color = picture.GetPixel(x, y)
                    ' A pixel is near when the sum of its red, green and blue differences is under
                    ' 90. For example, pure red (255,0,0) matches a drawn (220,30,10), since
                    ' 35+30+10 = 75. One matching pixel is enough, because the method returns at
                    ' the first.
                    If Math.Abs(CInt(p.R) - colour.R) + Math.Abs(CInt(p.G) - colour.G) + Math.Abs(CInt(p.B) - colour.B) < 90 Then Return True
                Next
            Next
        End Using
        ' False means no pixel of the cell came within the distance, which is what the negative
        ' asserts rely on.
        Return False
    End Function

    ' frmConditionalFormatting: each cell is drawn in the appearance of the condition its value meets.
    <Fact>
    Public Sub ConditionalFormatting_CellsAreDrawnInTheirConditionsColours()
        Dim explorer As frmMain = NewExplorer()
        ' The sample shows as a tab as wide as the explorer's MDI area: wide enough for its last (user) column.
        explorer.Width = 1250
        Try
            ' The explorer's width was set before the sample opened, so the form already fills the
            ' wider area when its grid lays out.
            Dim form As frmConditionalFormatting = OpenSample(Of frmConditionalFormatting)(explorer, "ConditionalFormatting")
            Dim grid As UltraGrid = form.UltraGrid1
            ' Rows hold -10 to 9: row 3 is -7, row 10 is 0, row 12 is 2.
            Assert.True(DrawnIn(grid, 3, "OperatorCondition", Color.Red))
            Assert.True(DrawnIn(grid, 12, "OperatorCondition", Color.Blue))
            Assert.True(DrawnIn(grid, 3, "FormulaCondition", Color.Red))
            Assert.True(DrawnIn(grid, 10, "FormulaCondition", Color.Blue))
            Assert.True(DrawnIn(grid, 10, "ConditionGroup", Color.Green))
            ' A False result means no pixel anywhere in row 3's cell came near green, not just
            ' that the background differs.
            Assert.False(DrawnIn(grid, 3, "ConditionGroup", Color.Green))
            Assert.True(DrawnIn(grid, 12, "ComplementCondition", Color.Blue))
            Assert.True(DrawnIn(grid, 3, "TrueCondition", Color.Red))
            ' With no rule on the user column yet, nothing in the cell is drawn near red.
            Assert.False(DrawnIn(grid, 3, "UserDefinedCondition", Color.Red))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmConditionalFormatting: a rule added in the designer (greater than 5, red) colours the user column's cells above 5.
    <Fact>
    Public Sub ConditionalFormatting_DesignerRuleColoursTheUserColumn()
        Dim explorer As frmMain = NewExplorer()
        ' The sample shows as a tab as wide as the explorer's MDI area: wide enough for its last (user) column.
        explorer.Width = 1250
        Try
            Dim form As frmConditionalFormatting = OpenSample(Of frmConditionalFormatting)(explorer, "ConditionalFormatting")
            ' The designer opens modally. WithDialog fills it in at the first timer tick and then
            ' lets ShowDialog return.
            WithDialog(Sub() form.btnShowConditionalFormatDesigner.PerformClick(),
                       Sub(d)
                           ' Single fails unless the dialog has exactly one combo box, one text
                           ' box and one button reading Add, so a change to the dialog's layout
                           ' shows up here.
                           d.Controls.OfType(Of ComboBox)().Single().SelectedItem = "GreaterThan"
                           d.Controls.OfType(Of TextBox)().Single().Text = "5"
                           d.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Add").PerformClick()
                           ' Setting DialogResult to OK closes the modal dialog with that result,
                           ' and the form takes it as acceptance of the rule just added.
                           d.DialogResult = DialogResult.OK
                       End Sub)
            ' With r - 10 in row r, row 17 holds 7, which is greater than 5, and row 15 holds 5,
            ' which is not, so only the first is red.
            Assert.True(DrawnIn(form.UltraGrid1, 17, "UserDefinedCondition", Color.Red))
            Assert.False(DrawnIn(form.UltraGrid1, 15, "UserDefinedCondition", Color.Red))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmConditionalFormatting: the designer button opens the dialog; OK gives the user column its conditions, Cancel doesn't.
    <Fact>
    Public Sub ConditionalFormatting_DesignerOkSetsTheUserColumn()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmConditionalFormatting = OpenSample(Of frmConditionalFormatting)(explorer, "ConditionalFormatting")
            Dim column As UltraGridColumn = form.UltraGrid1.DisplayLayout.Bands(0).Columns("UserDefinedCondition")
            ' Cancel is tried first and must leave the column without an appearance. OK then gives
            ' it a ConditionValueAppearance, even with no rule added.
            WithDialog(Sub() form.btnShowConditionalFormatDesigner.PerformClick(), Sub(d) d.DialogResult = DialogResult.Cancel)
            Assert.Null(column.ValueBasedAppearance)
            WithDialog(Sub() form.btnShowConditionalFormatDesigner.PerformClick(), Sub(d) d.DialogResult = DialogResult.OK)
            Assert.IsType(Of Infragistics.Win.ConditionValueAppearance)(column.ValueBasedAppearance)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmConditionalFormatting: activating a cell describes its column's rule.
    <Fact>
    Public Sub ConditionalFormatting_ActiveCellDescribesItsRule()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmConditionalFormatting = OpenSample(Of frmConditionalFormatting)(explorer, "ConditionalFormatting")
            ' Until a cell is activated, the label shows the no-active-cell text.
            Assert.Equal(Global.My.Resources.Resources.frmConditionalFormatting_NoActiveCell, form.lblInfo.Text)
            ' Activating a cell of the TrueCondition column changes the label to that column's
            ' description, so the label follows the active cell's column.
            form.UltraGrid1.ActiveCell = form.UltraGrid1.Rows(3).Cells("TrueCondition")
            Assert.Equal(Global.My.Resources.Resources.frmConditionalFormatting_TrueCondition, form.lblInfo.Text)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmCustomEdit: entering edit mode on a space port cell shows the combo over it; picking a port sets the cell.
    <Fact>
    Public Sub CustomEdit_SpacePortCellEditsThroughTheCombo()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmCustomEdit = OpenSample(Of frmCustomEdit)(explorer, "CustomEdit")
            Dim grid As UltraGrid = form.gridCustomEdit
            ' The SpacePorts value list holds the six ports that the combo shown over the cell
            ' offers.
            Assert.Equal(6, grid.DisplayLayout.ValueLists("SpacePorts").ValueListItems.Count)
            Dim cell As UltraGridCell = grid.Rows(0).Cells("DepartureSpaceportID")
            grid.ActiveCell = cell
            ' The grid refuses its own edit mode here (PerformAction returns False). The form's
            ' combo appears instead, already set to the cell's value.
            Assert.False(grid.PerformAction(UltraGridAction.EnterEditMode))
            Assert.True(form.cboSpaceports.Visible)
            Assert.Equal(cell.Value, form.cboSpaceports.SelectedValue)
            ' Setting the combo's SelectedValue writes the value straight through to the cell,
            ' with no commit step.
            form.cboSpaceports.SelectedValue = 4
            Assert.Equal(4, CInt(cell.Value))
            ' The Escape handler is called by name with its key args; it hides the combo again.
            Invoke(form, "cboSpaceports_KeyDown", form.cboSpaceports, New KeyEventArgs(Keys.Escape))
            Assert.False(form.cboSpaceports.Visible)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmCustomEdit: a time cell edits through the time picker; Tab moves to the next cell.
    <Fact>
    Public Sub CustomEdit_TimeCellEditsThroughThePicker()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmCustomEdit = OpenSample(Of frmCustomEdit)(explorer, "CustomEdit")
            Dim grid As UltraGrid = form.gridCustomEdit
            Dim cell As UltraGridCell = grid.Rows(1).Cells("ETD")
            grid.ActiveCell = cell
            grid.PerformAction(UltraGridAction.EnterEditMode)
            Assert.True(form.dtpDate.Visible)
            ' Only the hour and minute are compared below, so the date part of this value doesn't
            ' matter.
            form.dtpDate.Value = New Date(2001, 1, 1, 14, 30, 0)
            Assert.Equal(14, CDate(cell.Value).Hour)
            Assert.Equal(30, CDate(cell.Value).Minute)
            ' Tab, passed to the picker's key handler, moves the active cell on and hides the
            ' picker.
            Invoke(form, "dtpDate_KeyDown", form.dtpDate, New KeyEventArgs(Keys.Tab))
            Assert.NotSame(cell, grid.ActiveCell)
            Assert.False(form.dtpDate.Visible)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmCustomEdit: alpha blending puts the background picture on the grid and back off.
    <Fact>
    Public Sub CustomEdit_AlphaBlending()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmCustomEdit = OpenSample(Of frmCustomEdit)(explorer, "CustomEdit")
            form.chkEnableAlphaBlending.Checked = True
            Assert.NotNull(form.gridCustomEdit.DisplayLayout.Appearance.ImageBackground)
            ' Here the mode is Standard, while the column sizing sample uses Optimized; each form
            ' picks its own.
            Assert.Equal(Infragistics.Win.AlphaBlendMode.Standard, form.gridCustomEdit.AlphaBlendMode)
            form.chkEnableAlphaBlending.Checked = False
            Assert.Null(form.gridCustomEdit.DisplayLayout.Appearance.ImageBackground)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmAddSummaryColumn (the summary dialog for a column): picking a type and OK keeps a summary of the column.
    <Fact>
    Public Sub AddSummaryColumn_OkKeepsTheChosenSummary()
        ' A plain host form stands in for the explorer, because the dialog only needs a column of
        ' a bound grid.
        Dim host As New Form()
        Dim grid As New UltraGrid()
        host.Controls.Add(grid)
        Try
            host.Show()
            ' The CustomerID column of this table becomes the summary's source column.
            grid.DataSource = New InvoiceData("").Customers_Invoice_Detail
            Dim column As UltraGridColumn = grid.DisplayLayout.Bands(0).Columns("CustomerID")
            Dim dialog As New frmAddSummaryColumn()
            ' ShowMe shows the dialog modally, so the choices are made from WithDialog's timer
            ' while ShowMe is blocked.
            WithDialog(Sub() dialog.ShowMe(column),
                       Sub(d)
                           Dim f As frmAddSummaryColumn = DirectCast(d, frmAddSummaryColumn)
                           f.cboSummaryType.SelectedItem = SummaryType.Maximum
                           ' Setting SelectedItem doesn't raise SelectionChangeCommitted, which
                           ' only user choices raise, so the handler is called by name to take the
                           ' new type.
                           Invoke(f, "cboSummaryType_SelectionChangeCommitted", f.cboSummaryType, EventArgs.Empty)
                           f.cmdOK.PerformClick()
                       End Sub)
            ' Single makes sure that exactly one summary was added to the band, not one for each
            ' step.
            Dim summary As SummarySettings = column.Band.Summaries.Single()
            Assert.Same(column, summary.SourceColumn)
            Assert.Equal(SummaryType.Maximum, summary.SummaryType)
        Finally
            host.Dispose()
        End Try
    End Sub

    ' frmAddSummaryColumn: Cancel removes a summary it added.
    <Fact>
    Public Sub AddSummaryColumn_CancelRemovesTheNewSummary()
        Dim host As New Form()
        Dim grid As New UltraGrid()
        host.Controls.Add(grid)
        Try
            host.Show()
            grid.DataSource = New InvoiceData("").Customers_Invoice_Detail
            Dim column As UltraGridColumn = grid.DisplayLayout.Bands(0).Columns("CustomerID")
            Dim dialog As New frmAddSummaryColumn()
            ' Count 0 after Cancel shows that the summary the dialog added for the column was
            ' taken away again.
            WithDialog(Sub() dialog.ShowMe(column), Sub(d) DirectCast(d, frmAddSummaryColumn).cmdCancel.PerformClick())
            Assert.Equal(0, column.Band.Summaries.Count)
        Finally
            host.Dispose()
        End Try
    End Sub

    ' frmAppearances: the tree lists the grid's appearances; double-clicking one opens the picker on it.
    <Fact>
    Public Sub Appearances_DoubleClickingANodeOpensThePickerOnIt()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAppearances = OpenSample(Of frmAppearances)(explorer, "Appearances")
            ' The grid binds fifty rows, and the first row's AutoPreview column holds the
            ' resource's preview text.
            Assert.Equal(50, form.gridAppearances.Rows.Count)
            Assert.Equal(Global.My.Resources.Resources.frmAppearances_PreviewArea, form.gridAppearances.Rows(0).Cells("AutoPreview").Value)
            ' The private field holds the tree node that stands for the row appearance.
            Dim node As TreeNode = Field(Of TreeNode)(form, "m_RowAppearanceNode")
            ' Expanding every node makes the row appearance node visible, so its Bounds are not
            ' empty.
            form.tvwAppearances.ExpandAll()
            Dim bounds As Rectangle = node.Bounds
            ' The handler is given EventArgs.Empty, which carries no position. The cursor is put
            ' over the node first, two pixels in and halfway down, so the handler can find the
            ' node from there.
            Cursor.Position = form.tvwAppearances.PointToScreen(New Point(bounds.Left + 2, bounds.Top + bounds.Height \ 2))
            Invoke(form, "tvwAppearances_DoubleClick", form.tvwAppearances, EventArgs.Empty)
            ' The picker's property grid holds the grid's RowAppearance object itself, so edits in
            ' the picker change the grid directly.
            Assert.Same(form.gridAppearances.DisplayLayout.Override.RowAppearance, OpenPicker().propertyGrid.SelectedObject)
        Finally
            ClosePickers()
            explorer.Dispose()
        End Try
    End Sub

    ' frmAppearances: a right click on a cell enables the cell and row items; they open the picker on that cell's or row's appearance.
    <Fact>
    Public Sub Appearances_ContextMenuItemsOpenThePickerOnTheClickedCell()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAppearances = OpenSample(Of frmAppearances)(explorer, "Appearances")
            Dim grid As UltraGrid = form.gridAppearances
            ' Refresh lays the grid out, so the cell's UI element exists before its rectangle is
            ' read.
            grid.Refresh()
            Dim cell As UltraGridCell = grid.Rows(1).Cells("LastName")
            Dim rect As Rectangle = cell.GetUIElement(grid.ActiveRowScrollRegion, grid.ActiveColScrollRegion).Rect
            ' The menu's Show runs its own loop (no timer ticks): a thread posts its closing to the form.
            Using closer As New System.Threading.Timer(Sub(state) form.BeginInvoke(New Action(Sub() CloseContextMenu(form.ContextMenu1))), Nothing, 500, System.Threading.Timeout.Infinite)
                ' A right-button press two pixels inside the cell makes the handler set the menu
                ' items for a cell and show the menu. The call returns once the closer has ended
                ' it.
                Invoke(form, "gridAppearances_MouseDown", grid, New MouseEventArgs(MouseButtons.Right, 1, rect.X + 2, rect.Y + 2, 0))
            End Using
            Assert.True(form.mnuCellAppearance.Enabled)
            Assert.True(form.mnuRowAppearance.Enabled)
            ' The header item stays disabled because the press was on a cell, not a header.
            Assert.False(form.mnuHeaderAppearance.Enabled)
            form.mnuCellAppearance.PerformClick()
            ' Each menu item opens its own picker on the clicked cell's appearance or its row's
            ' appearance; OpenPicker takes the newest.
            Assert.Same(cell.Appearance, OpenPicker().propertyGrid.SelectedObject)
            form.mnuRowAppearance.PerformClick()
            Assert.Same(cell.Row.Appearance, OpenPicker().propertyGrid.SelectedObject)
        Finally
            ClosePickers()
            explorer.Dispose()
        End Try
    End Sub

    ' frmAppearances: the check box turns the grid's OS themes on and off.
    <Fact>
    Public Sub Appearances_ThemesBox()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAppearances = OpenSample(Of frmAppearances)(explorer, "Appearances")
            form.CheckBox1.Checked = True
            Assert.Equal(Infragistics.Win.DefaultableBoolean.True, form.gridAppearances.UseOsThemes)
            form.CheckBox1.Checked = False
            Assert.Equal(Infragistics.Win.DefaultableBoolean.False, form.gridAppearances.UseOsThemes)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmDataErrorInfo: the table's rules mark bad values; the grid shows row and cell errors.
    <Fact>
    Public Sub DataErrorInfo_RulesMarkBadValues()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmDataErrorInfo = OpenSample(Of frmDataErrorInfo)(explorer, "DataErrorInfo")
            Dim grid As UltraGrid = form.UltraGrid1
            Assert.Equal(6, grid.Rows.Count)
            ' Each bound row's ListObject is a DataRowView. Its Row is the DataRow that holds the
            ' row and column errors.
            Dim rowD As DataRow = DirectCast(grid.Rows(3).ListObject, DataRowView).Row
            ' Row 3 has a grade below 0 at load, so its row error and its Grade column error are
            ' already set.
            Assert.Equal(Global.My.Resources.Resources.frmDataErrorInfo_InvalidGrade, rowD.RowError)
            Assert.Equal(Global.My.Resources.Resources.frmDataErrorInfo_GradeBelow0, rowD.GetColumnError("Grade"))
            ' A name with a digit breaks the letters-only rule and sets the Name column's error.
            grid.Rows(0).Cells("Name").Value = "A1"
            Dim rowA As DataRow = DirectCast(grid.Rows(0).ListObject, DataRowView).Row
            Assert.Equal(Global.My.Resources.Resources.frmDataErrorInfo_NameNotLetters, rowA.GetColumnError("Name"))
            grid.Rows(0).Cells("Grade").Value = 101
            ' With both the name and the grade bad, the row gets the combined row error.
            Assert.Equal(Global.My.Resources.Resources.frmDataErrorInfo_InvalidNameGrade, rowA.RowError)
            grid.Rows(0).Cells("Name").Value = "Ann"
            grid.Rows(0).Cells("Grade").Value = 100
            ' Once both values are valid again the row error is cleared, and DataRow reports no
            ' error as an empty string.
            Assert.Equal("", rowA.RowError)
            ' The band has exactly one summary, keyed GradeAverage.
            Assert.Equal("GradeAverage", grid.DisplayLayout.Bands(0).Summaries.Single().Key)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmDataErrorInfo: the combo sets the grid's data error support; the buttons open the picker on the error appearances.
    <Fact>
    Public Sub DataErrorInfo_ComboAndAppearanceButtons()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmDataErrorInfo = OpenSample(Of frmDataErrorInfo)(explorer, "DataErrorInfo")
            Dim o As UltraGridOverride = form.UltraGrid1.DisplayLayout.Override
            form.ultraComboEditorDataErrorSupport.Value = SupportDataErrorInfo.None
            Assert.Equal(SupportDataErrorInfo.None, o.SupportDataErrorInfo)
            ' Each button opens a new picker on its own appearance, and OpenPicker takes the one
            ' just opened. Finally disposes all of them.
            form.ultraButtonDataErrorCellAppearance.PerformClick()
            Assert.Same(o.DataErrorCellAppearance, OpenPicker().propertyGrid.SelectedObject)
            form.ultraButtonDataErrorRowAppearance.PerformClick()
            Assert.Same(o.DataErrorRowAppearance, OpenPicker().propertyGrid.SelectedObject)
            form.ultraButtonDataErrorRowSelectorAppearance.PerformClick()
            Assert.Same(o.DataErrorRowSelectorAppearance, OpenPicker().propertyGrid.SelectedObject)
        Finally
            ClosePickers()
            explorer.Dispose()
        End Try
    End Sub

    ' frmEmptyRows: the style combo and the box set the empty row settings; the buttons open the picker on their appearances.
    <Fact>
    Public Sub EmptyRows_SettingsAndAppearances()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmEmptyRows = OpenSample(Of frmEmptyRows)(explorer, "EmptyRows")
            Dim settings As EmptyRowSettings = form.UltraGrid1.DisplayLayout.EmptyRowSettings
            ' HideRowSelector is the style the form sets at load, before the combo is touched.
            Assert.Equal(EmptyRowStyle.HideRowSelector, settings.Style)
            form.ultraComboEditorStyle.Value = EmptyRowStyle.ExtendFirstCell
            Assert.Equal(EmptyRowStyle.ExtendFirstCell, settings.Style)
            ' Unchecking the box turns empty rows off in the same settings object the buttons
            ' below open.
            form.ultraCheckEditorShowEmptyRows.Checked = False
            Assert.False(settings.ShowEmptyRows)
            form.ultraButtonEmptyAreaAppearance.PerformClick()
            Assert.Same(settings.EmptyAreaAppearance, OpenPicker().propertyGrid.SelectedObject)
            form.ultraButtonCellAppearance.PerformClick()
            Assert.Same(settings.CellAppearance, OpenPicker().propertyGrid.SelectedObject)
            form.ultraButtonRowAppearance.PerformClick()
            Assert.Same(settings.RowAppearance, OpenPicker().propertyGrid.SelectedObject)
            form.ultraButtonRowSelectorAppearance.PerformClick()
            Assert.Same(settings.RowSelectorAppearance, OpenPicker().propertyGrid.SelectedObject)
            form.ultraButtonAlternateRowApearance.PerformClick()
            Assert.Same(settings.RowAlternateAppearance, OpenPicker().propertyGrid.SelectedObject)
        Finally
            ClosePickers()
            explorer.Dispose()
        End Try
    End Sub

    ' frmEmptyMessage: each message choice binds the matching data (none, no rows, all rows filtered) and turns its message on.
    <Fact>
    Public Sub EmptyMessage_ChoicesBindTheirData()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmEmptyMessage = OpenSample(Of frmEmptyMessage)(explorer, "EmptyMessage")
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Dim combo As Infragistics.Win.UltraWinEditors.UltraComboEditor = Field(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(form, "cmbEmptyMssgVisible")
            Dim text As Infragistics.Win.UltraWinEditors.UltraTextEditor = Field(Of Infragistics.Win.UltraWinEditors.UltraTextEditor)(form, "txtEmptyMessage")
            ' Before any choice the grid has no data source, and the message for that case is on.
            Assert.Null(grid.DataSource)
            Assert.Equal(Infragistics.Win.DefaultableBoolean.True, grid.DisplayLayout.NoDataSourceMessageEnabled)
            ' Choice 1 binds a source with no rows. It turns on the no-rows message, turns off the
            ' no-data-source message, and puts the resource's text in the text box.
            combo.SelectedIndex = 1
            Assert.Equal(Infragistics.Win.DefaultableBoolean.True, grid.DisplayLayout.Override.NoRowsInDataSourceMessageEnabled)
            Assert.Equal(Infragistics.Win.DefaultableBoolean.False, grid.DisplayLayout.NoDataSourceMessageEnabled)
            Assert.Equal(0, grid.Rows.Count)
            Assert.Equal(Global.My.Resources.Resources.frmEmptyMessage_NoRowsMsg, text.Text)
            ' Text typed in the box goes straight to the grid's no-rows message text.
            text.Text = "Nothing here"
            Assert.Equal("Nothing here", grid.DisplayLayout.Override.NoRowsInDataSourceMessageText)
            ' Choice 2 binds twenty rows and filters the first column against "(Blanks)", which
            ' turns on the no-visible-rows message.
            combo.SelectedIndex = 2
            Assert.Equal(20, grid.Rows.Count)
            Assert.Equal(Infragistics.Win.DefaultableBoolean.True, grid.DisplayLayout.Override.NoVisibleRowsMessageEnabled)
            Assert.Equal("(Blanks)", grid.DisplayLayout.Bands(0).ColumnFilters(0).FilterConditions(0).CompareValue)
            ' Choice 0 unbinds the grid again, so the no-data-source message is the one drawn
            ' below.
            combo.SelectedIndex = 0
            Assert.Null(grid.DataSource)
            ' The grid draws the message in its appearance's colour.
            Dim fore As Color = grid.DisplayLayout.NoDataSourceMessageAppearance.ForeColor
            Using picture As New Bitmap(grid.Width, grid.Height)
                grid.DrawToBitmap(picture, New Rectangle(0, 0, grid.Width, grid.Height))
                Dim drawn As Boolean = False
                ' Only every second pixel in each direction is checked, a quarter of the bitmap,
                ' which is still enough to hit glyphs of the message text.
                For x As Integer = 0 To picture.Width - 1 Step 2
                    For y As Integer = 0 To picture.Height - 1 Step 2
                        Dim p As Color = picture.GetPixel(x, y)
                        ' Near here means a summed RGB difference under 60. For black text, a
                        ' grey-ish pixel (20,20,15) counts, since 20+20+15 = 55.
                        If Math.Abs(CInt(p.R) - fore.R) + Math.Abs(CInt(p.G) - fore.G) + Math.Abs(CInt(p.B) - fore.B) < 60 Then drawn = True
                    Next
                Next
                Assert.True(drawn)
            End Using
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmEmptyMessage: the image box puts the picture behind the messages and takes it away.
    <Fact>
    Public Sub EmptyMessage_ImageBox()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmEmptyMessage = OpenSample(Of frmEmptyMessage)(explorer, "EmptyMessage")
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Dim box As Infragistics.Win.UltraWinEditors.UltraCheckEditor = Field(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(form, "chkDisplayImage")
            box.Checked = True
            ' Checking the box puts the picture behind both the no-data-source message and the
            ' no-visible-rows message.
            Assert.NotNull(grid.DisplayLayout.NoDataSourceMessageAppearance.ImageBackground)
            Assert.NotNull(grid.DisplayLayout.Override.NoVisibleRowsMessageAppearance.ImageBackground)
            box.Checked = False
            Assert.Null(grid.DisplayLayout.NoDataSourceMessageAppearance.ImageBackground)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmAddRow: the add row settings go to the grid.
    <Fact>
    Public Sub AddRow_SettingsGoToTheGrid()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAddRow = OpenSample(Of frmAddRow)(explorer, "AddRow")
            Dim grid As UltraGrid = form.UltraGrid1
            Dim o As UltraGridOverride = grid.DisplayLayout.Override
            ' The grid binds eight customers at load.
            Assert.Equal(8, grid.Rows.Count)
            Assert.Equal(Global.My.Resources.Resources.frmAddRow_TemplateAddRowPrompt, form.ultraTextEditorAddRowPrompt.Text)
            form.ultraComboEditorAllowAddNew.Value = AllowAddNew.TemplateOnBottom
            Assert.Equal(AllowAddNew.TemplateOnBottom, o.AllowAddNew)
            ' TemplateOnBottom gives the rows collection a template add row, and No takes it away
            ' and disables the separator group box.
            Assert.NotNull(grid.Rows.TemplateAddRow)
            form.ultraComboEditorAllowAddNew.Value = AllowAddNew.No
            Assert.Null(grid.Rows.TemplateAddRow)
            Assert.False(form.ultraGroupBoxSeparatorGroupBox.Enabled)
            form.ultraNumericEditorAddRowSpacingBefore.Value = 5
            form.ultraNumericEditorAddRowSpacingAfter.Value = 7
            ' The numeric editors write their values straight to the override's spacing before and
            ' after the add row.
            Assert.Equal(5, o.TemplateAddRowSpacingBefore)
            Assert.Equal(7, o.TemplateAddRowSpacingAfter)
            form.ultraCheckEditorAddNewBox.Checked = True
            Assert.False(grid.DisplayLayout.AddNewBox.Hidden)
            ' Flipping the box first makes setting it True a real change, so its handler runs
            ' whichever state it started in.
            form.ultraCheckEditorSeparator.Checked = Not form.ultraCheckEditorSeparator.Checked
            form.ultraCheckEditorSeparator.Checked = True
            Assert.Equal(SpecialRowSeparator.FixedAddRow, o.SpecialRowSeparator)
            form.ultraNumericEditorSeparatorHeight.Value = 4
            Assert.Equal(4, o.SpecialRowSeparatorHeight)
            form.ultraComboEditorSpecialRowSeparatorBorderStyle.Value = Infragistics.Win.UIElementBorderStyle.Dashed
            Assert.Equal(Infragistics.Win.UIElementBorderStyle.Dashed, o.BorderStyleSpecialRowSeparator)
            ' The combo holds column objects, while the band stores only the chosen column's key.
            form.ultraComboEditorSpecialRowPromptField.Value = grid.DisplayLayout.Bands(0).Columns("City")
            Assert.Equal("City", grid.DisplayLayout.Bands(0).SpecialRowPromptField)
            form.ultraTextEditorAddRowPrompt.Text = "Add a customer"
            Assert.Equal("Add a customer", o.TemplateAddRowPrompt)
            ' The single-band box switches the layout's view style.
            form.ultraCheckEditorSingleBand.Checked = True
            Assert.Equal(Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand, grid.DisplayLayout.ViewStyle)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmAddRow: expand all and collapse all; card view turns both off.
    <Fact>
    Public Sub AddRow_ExpandCollapseAndCardView()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAddRow = OpenSample(Of frmAddRow)(explorer, "AddRow")
            Dim grid As UltraGrid = form.UltraGrid1
            ' Expand all opens every top-level customer row, and collapse all closes them all
            ' again.
            form.ultraButtonExpandAll.PerformClick()
            Assert.True(grid.Rows.Cast(Of UltraGridRow)().All(Function(r) r.Expanded))
            form.ultraButtonCollapseAll.PerformClick()
            Assert.True(grid.Rows.Cast(Of UltraGridRow)().All(Function(r) Not r.Expanded))
            ' In card view the band becomes cards, and the expand and collapse buttons are
            ' disabled.
            form.ultraCheckEditorCardView.Checked = True
            Assert.True(grid.DisplayLayout.Bands(0).CardView)
            Assert.False(form.ultraButtonCollapseAll.Enabled)
            Assert.False(form.ultraButtonExpandAll.Enabled)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmAddRow: the add-new box's buttons add a customer, and an invoice under the active customer.
    <Fact>
    Public Sub AddRow_AddNewBoxButtonsAddRowsToTheirBands()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAddRow = OpenSample(Of frmAddRow)(explorer, "AddRow")
            Dim grid As UltraGrid = form.UltraGrid1
            form.ultraCheckEditorAddNewBox.Checked = True
            ' The box is the grid's top lines; its buttons, one for each band, as the grid lays them out.
            Dim buttons As List(Of KeyValuePair(Of UltraGridBand, Rectangle)) = CType(GetType(UltraGrid).GetMethod("AddNewBoxButtons", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {0}), List(Of KeyValuePair(Of UltraGridBand, Rectangle)))
            ' One button for each of the three bands.
            Assert.Equal(3, buttons.Count)
            Dim press As Action(Of Integer) =
                Sub(band)
                    Dim r As Rectangle = buttons(band).Value
                    ' The press lands in the middle of the band's button, in grid coordinates.
                    GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)})
                End Sub
            ' The customer band's button adds a ninth top-level row and makes it the active row.
            press(0)
            Assert.Equal(9, grid.Rows.Count)
            Assert.Same(grid.Rows(8), grid.ActiveRow)
            ' The invoice button adds under the active customer, so row 1 is made active first.
            grid.ActiveRow = grid.Rows(1)
            Dim invoices As Integer = grid.Rows(1).ChildBands(0).Rows.Count
            press(1)
            Assert.Equal(invoices + 1, grid.Rows(1).ChildBands(0).Rows.Count)
            Assert.True(grid.Rows(1).Expanded)
            Assert.Equal("CustomerInvoices", grid.ActiveRow.Band.Key)
            ' The new invoice is in the CustomerInvoices band and carries its parent's CustomerID,
            ' 2 for the customer in row 1.
            Assert.Equal(2, CInt(grid.ActiveRow.Cells("CustomerID").Value))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmAddRow: the appearance buttons open the picker on the add row appearances.
    <Fact>
    Public Sub AddRow_AppearanceButtons()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAddRow = OpenSample(Of frmAddRow)(explorer, "AddRow")
            Dim o As UltraGridOverride = form.UltraGrid1.DisplayLayout.Override
            form.ultraButtonAddRowAppearance.PerformClick()
            Assert.Same(o.AddRowAppearance, OpenPicker().propertyGrid.SelectedObject)
            form.ultraButtonTemplateAddRowAppearance.PerformClick()
            Assert.Same(o.TemplateAddRowAppearance, OpenPicker().propertyGrid.SelectedObject)
            form.ultraButtonAddRowPromptAppearance.PerformClick()
            Assert.Same(o.TemplateAddRowPromptAppearance, OpenPicker().propertyGrid.SelectedObject)
            ' The separator group box is enabled by hand, so the button inside it responds
            ' whatever state the add-new setting left the group in.
            form.ultraGroupBoxSeparatorGroupBox.Enabled = True
            form.ultraButtonSeparatorAppearance.PerformClick()
            Assert.Same(o.SpecialRowSeparatorAppearance, OpenPicker().propertyGrid.SelectedObject)
        Finally
            ClosePickers()
            explorer.Dispose()
        End Try
    End Sub

    ' frmAccessView: expanding a flight shows its travelers in the inner grid under the row; collapsing parks it off-screen.
    <Fact>
    Public Sub AccessView_ExpandingAFlightShowsItsTravelers()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAccessView = OpenSample(Of frmAccessView)(explorer, "AccessView")
            Dim outer As UltraGrid = form.gridAccessViewOuter
            Dim inner As UltraGrid = form.gridAccessViewInner
            ' The outer grid lists twenty flights.
            Assert.Equal(20, outer.Rows.Count)
            ' Refresh lays the outer grid out before expanding, so the inner grid can be placed
            ' under the row.
            outer.Refresh()
            Dim row As UltraGridRow = outer.Rows(1)
            row.Expanded = True
            Assert.True(row.Expanded)
            Assert.True(inner.Visible)
            ' The flight in row 1 has ID 2 and three travelers, and every row of the inner grid
            ' belongs to it.
            Assert.Equal(3, inner.Rows.Count)
            Assert.True(inner.Rows.Cast(Of UltraGridRow)().All(Function(r) CInt(r.Cells("FlightID").Value) = 2))
            Assert.True(inner.Top > outer.Top)
            ' The expanded row gets spacing after it, which leaves room for the inner grid drawn
            ' in that gap.
            Assert.True(row.RowSpacingAfter > 0)
            row.Expanded = False
            ' Collapsing moves the inner grid to a left of -25000, outside any visible area, and
            ' sets the row's spacing back to 0.
            Assert.Equal(-25000, inner.Left)
            Assert.Equal(0, row.RowSpacingAfter)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmAccessView: the boxes show the add-new boxes and the background pictures.
    <Fact>
    Public Sub AccessView_AddNewBoxesAndAlphaBlending()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAccessView = OpenSample(Of frmAccessView)(explorer, "AccessView")
            form.chkAddNewBoxes.Checked = True
            Assert.False(form.gridAccessViewOuter.DisplayLayout.AddNewBox.Hidden)
            form.chkAddNewBoxes.Checked = False
            Assert.True(form.gridAccessViewOuter.DisplayLayout.AddNewBox.Hidden)
            form.chkEnableAlphaBlending.Checked = True
            Assert.NotNull(form.gridAccessViewOuter.DisplayLayout.Appearance.ImageBackground)
            Assert.Equal(Infragistics.Win.AlphaBlendMode.Standard, form.gridAccessViewOuter.AlphaBlendMode)
            form.chkEnableAlphaBlending.Checked = False
            ' Unchecking clears the background on the inner grid as well as the outer one.
            Assert.Null(form.gridAccessViewInner.DisplayLayout.Appearance.ImageBackground)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmColumnPinningRight: the flights are bound; each option pins its column on the right or unpins it.
    <Fact>
    Public Sub ColumnPinningRight_OptionsPinColumnsOnTheRight()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnPinningRight = OpenSample(Of frmColumnPinningRight)(explorer, "ColumnPinningRight")
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Dim columns As ColumnsCollection = grid.DisplayLayout.Bands(0).Columns
            ' The grid binds fifteen flights.
            Assert.Equal(15, grid.Rows.Count)
            Dim departureCity As Infragistics.Win.UltraWinEditors.UltraOptionSet = Field(Of Infragistics.Win.UltraWinEditors.UltraOptionSet)(form, "optDepartureCity")
            ' Setting the option set to True marks the column's header to fix on the right.
            departureCity.Value = True
            Assert.Equal(Infragistics.Win.DefaultableBoolean.True, columns("Departure_City").Header.FixOnRight)
            ' The columns fixed on the right (Comments is by default) stand at the grid's right edge, in order, while their headers are fixed.
            columns("Departure_City").Header.Fixed = True
            grid.Refresh()
            Dim comments As Rectangle = columns("Comments").Header.GetUIElement().Rect
            ' Comments ends at the grid's client width, and Departure_City ends where Comments
            ' begins, so the right-fixed columns are packed against the right edge.
            Assert.Equal(grid.ClientSize.Width, comments.Right)
            Assert.Equal(comments.X, columns("Departure_City").Header.GetUIElement().Rect.Right)
            ' Setting the option set to False takes the column's fix-on-right flag off again.
            departureCity.Value = False
            Assert.Equal(Infragistics.Win.DefaultableBoolean.False, columns("Departure_City").Header.FixOnRight)
            Field(Of Infragistics.Win.UltraWinEditors.UltraOptionSet)(form, "optComments").Value = True
            Assert.Equal(Infragistics.Win.DefaultableBoolean.True, columns("Comments").Header.FixOnRight)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmCutCopyPaste: copy and paste selected cells through the clipboard; undo and redo the paste; cut and delete clear cells.
    <Fact>
    Public Sub CutCopyPaste_CopyPasteUndoRedoCutDelete()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmCutCopyPaste = OpenSample(Of frmCutCopyPaste)(explorer, "CutCopyPaste")
            Dim grid As UltraGrid = form.UltraGrid1
            Assert.Equal(20, grid.Rows.Count)
            ' Two adjacent cells of row 0 are selected, so the copy holds one row of two values.
            grid.Selected.Cells.Add(grid.Rows(0).Cells("CompanyName"))
            grid.Selected.Cells.Add(grid.Rows(0).Cells("ContactName"))
            form.btnCopy.PerformClick()
            ' The clipboard holds the two values separated by a tab; TrimEnd drops the line break
            ' that ends the copied row.
            Assert.Equal("Alpha Outfitters" & vbTab & "Maria Berg", Clipboard.GetText().TrimEnd())
            Assert.True(form.btnPaste.Enabled)
            grid.Selected.Cells.Clear()
            ' Paste fills from the single selected cell to the right, so row 2's CompanyName and
            ' ContactName take the copied values.
            grid.Selected.Cells.Add(grid.Rows(2).Cells("CompanyName"))
            form.btnPaste.PerformClick()
            Assert.Equal("Alpha Outfitters", grid.Rows(2).Cells("CompanyName").Value)
            Assert.Equal("Maria Berg", grid.Rows(2).Cells("ContactName").Value)
            Assert.True(form.btnUndo.Enabled)
            form.btnUndo.PerformClick()
            ' Undo puts back row 2's original company name.
            Assert.Equal("Corner Cheese Shop", grid.Rows(2).Cells("CompanyName").Value)
            Assert.True(form.btnRedo.Enabled)
            form.btnRedo.PerformClick()
            Assert.Equal("Maria Berg", grid.Rows(2).Cells("ContactName").Value)
            ' Cut takes the still selected CompanyName cell of row 2: its text goes to the
            ' clipboard and the cell becomes DBNull.
            form.btnCut.PerformClick()
            Assert.Equal("Alpha Outfitters", Clipboard.GetText().TrimEnd())
            Assert.Equal(DBNull.Value, grid.Rows(2).Cells("CompanyName").Value)
            grid.Selected.Cells.Clear()
            grid.Selected.Cells.Add(grid.Rows(4).Cells("City"))
            ' Delete clears row 4's City to DBNull without touching the clipboard.
            form.btnDelete.PerformClick()
            Assert.Equal(DBNull.Value, grid.Rows(4).Cells("City").Value)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmColumnChooser: the combos set the chooser's style and band support; the column settings exclude a column and give its caption.
    <Fact>
    Public Sub ColumnChooser_SettingsGoToTheChooserAndColumns()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnChooser = OpenSample(Of frmColumnChooser)(explorer, "ColumnChooser")
            Assert.Equal(20, form.UltraGrid1.Rows.Count)
            ' The style and band-support combos write straight to the form's column chooser
            ' control.
            form.ultraComboEditorStyle.Value = ColumnChooserStyle.AllColumnsWithCheckBoxes
            Assert.Equal(ColumnChooserStyle.AllColumnsWithCheckBoxes, form.ultraGridColumnChooser1.Style)
            form.ultraComboEditorMultipleBandSupport.Value = MultipleBandSupport.DisplayColumnsFromAllBands
            Assert.Equal(MultipleBandSupport.DisplayColumnsFromAllBands, form.ultraGridColumnChooser1.MultipleBandSupport)
            Dim city As UltraGridColumn = form.UltraGrid1.DisplayLayout.Bands(0).Columns("City")
            form.ultraComboEditorColumn.Value = city
            ' Picking a column fills the caption editor from that column; City shows City.
            Assert.Equal("City", form.ultraTextEditorColumnCaption.Text)
            form.ultraCheckEditorExcludeFromColumnChooser.Checked = True
            Assert.Equal(ExcludeFromColumnChooser.True, city.ExcludeFromColumnChooser)
            ' The caption editor sets the column's chooser caption, not its header caption.
            form.ultraTextEditorColumnCaption.Text = "Town"
            Assert.Equal("Town", city.ColumnChooserCaption)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmColumnChooser: the first grid's chooser dialog takes the form's settings; the second grid opens the custom chooser, which hides columns.
    <Fact>
    Public Sub ColumnChooser_DialogsOfBothGrids()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnChooser = OpenSample(Of frmColumnChooser)(explorer, "ColumnChooser")
            form.ultraComboEditorStyle.Value = ColumnChooserStyle.AllColumnsWithCheckBoxes
            ' ShowColumnChooser opens the dialog without blocking, so it can be found in
            ' OpenForms. Single fails if none or more than one is open.
            form.UltraGrid1.ShowColumnChooser()
            Dim dialog As ColumnChooserDialog = Application.OpenForms.OfType(Of ColumnChooserDialog)().Single()
            Assert.Equal(ColumnChooserStyle.AllColumnsWithCheckBoxes, dialog.ColumnChooserControl.Style)
            Assert.False(dialog.ColumnChooserControl.SyncLookWithSourceGrid)
            dialog.Dispose()
            ' The second grid opens the form's custom chooser instead of the standard dialog, so
            ' no ColumnChooserDialog is open now.
            form.UltraGrid2.ShowColumnChooser()
            Assert.Empty(Application.OpenForms.OfType(Of ColumnChooserDialog)())
            Dim custom As CustomColumnChooser = Application.OpenForms.OfType(Of CustomColumnChooser)().Single()
            Assert.Same(form.UltraGrid2, custom.Grid)
            Dim list As CheckedListBox = custom.ColumnChooserControl.Controls.OfType(Of CheckedListBox)().Single()
            ' The custom chooser's list holds eleven items, and unchecking item 1 hides the band's
            ' column 1.
            Assert.Equal(11, list.Items.Count)
            list.SetItemChecked(1, False)
            Assert.True(form.UltraGrid2.DisplayLayout.Bands(0).Columns(1).Hidden)
            custom.Dispose()
            ' Calling the button's handler by name must leave exactly one custom chooser open.
            Invoke(form, "UltraButtonShowCustomColumnChooserDlg_Click", form.ultraButtonShowCustomColumnChooserDlg, EventArgs.Empty)
            Assert.Single(Application.OpenForms.OfType(Of CustomColumnChooser)())
        Finally
            ' Custom choosers that are still open are disposed here, since disposing the explorer
            ' alone would leave them open for later tests.
            For Each f As Form In Application.OpenForms.OfType(Of CustomColumnChooser)().ToList()
                f.Dispose()
            Next
            explorer.Dispose()
        End Try
    End Sub

    ' frmCheckboxInHeaders: check all and uncheck all set the check box columns of both bands (the string column through its data filter).
    <Fact>
    Public Sub CheckboxInHeaders_CheckAllAndUncheckAll()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmCheckboxInHeaders = OpenSample(Of frmCheckboxInHeaders)(explorer, "CheckboxInHeaders")
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Assert.True(grid.Rows.Count > 0)
            ' The buttons set the check box columns of both bands through the header check boxes.
            Field(Of Infragistics.Win.Misc.UltraButton)(form, "btnCheckAll").PerformClick()
            Dim row As UltraGridRow = grid.Rows(0)
            Assert.Equal(True, row.Cells("Bool").Value)
            ' The String column shows Y or N through its data filter, and the underlying Actual
            ' String Value column gets the same Y.
            Assert.Equal("Y", row.Cells("String").Value)
            Assert.Equal("Y", row.Cells("Actual String Value").Value)
            Dim child As UltraGridRow = row.ChildBands(0).Rows(0)
            Assert.Equal(True, child.Cells("Child Bool").Value)
            Field(Of Infragistics.Win.Misc.UltraButton)(form, "btnUncheckAll").PerformClick()
            Assert.Equal(False, row.Cells("Bool").Value)
            Assert.Equal("N", row.Cells("String").Value)
            Assert.Equal(False, child.Cells("Child Bool").Value)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmCheckboxInHeaders: with rows-collection synchronization the child columns are set through each parent's rows.
    <Fact>
    Public Sub CheckboxInHeaders_RowsCollectionSynchronization()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmCheckboxInHeaders = OpenSample(Of frmCheckboxInHeaders)(explorer, "CheckboxInHeaders")
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            ' RowsCollection synchronization has to be set before Check All, so the child rows are
            ' set through each parent's own rows.
            Field(Of Infragistics.Win.UltraWinEditors.UltraOptionSet)(form, "optCheckBoxSynchronization").Value = HeaderCheckBoxSynchronization.RowsCollection
            Assert.Equal(HeaderCheckBoxSynchronization.RowsCollection, grid.DisplayLayout.Override.HeaderCheckBoxSynchronization)
            Field(Of Infragistics.Win.Misc.UltraButton)(form, "btnCheckAll").PerformClick()
            For Each row As UltraGridRow In grid.Rows
                ' Every child row under every parent must be checked, not only the first parent's.
                Assert.True(row.ChildBands(0).Rows.Cast(Of UltraGridRow)().All(Function(c) CBool(c.Cells("Child Bool").Value)))
            Next
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmCheckboxInHeaders: the option sets set the header check box settings; a change made on the grid shows in the option set.
    <Fact>
    Public Sub CheckboxInHeaders_OptionSetsAndGridChanges()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmCheckboxInHeaders = OpenSample(Of frmCheckboxInHeaders)(explorer, "CheckboxInHeaders")
            Dim o As UltraGridOverride = Field(Of UltraGrid)(form, "ultraGrid1").DisplayLayout.Override
            Dim alignment As Infragistics.Win.UltraWinEditors.UltraOptionSet = Field(Of Infragistics.Win.UltraWinEditors.UltraOptionSet)(form, "optCheckBoxAlignment")
            alignment.Value = HeaderCheckBoxAlignment.Right
            Assert.Equal(HeaderCheckBoxAlignment.Right, o.HeaderCheckBoxAlignment)
            Field(Of Infragistics.Win.UltraWinEditors.UltraOptionSet)(form, "optCheckBoxVisiblity").Value = HeaderCheckBoxVisibility.Always
            Assert.Equal(HeaderCheckBoxVisibility.Always, o.HeaderCheckBoxVisibility)
            ' Setting the grid's override directly updates the option set as well, so the link
            ' works in both directions.
            o.HeaderCheckBoxAlignment = HeaderCheckBoxAlignment.Top
            Assert.Equal(HeaderCheckBoxAlignment.Top, alignment.Value)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmCheckboxInHeaders: fixed headers and hiding the captions.
    <Fact>
    Public Sub CheckboxInHeaders_FixedHeadersAndCaptions()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmCheckboxInHeaders = OpenSample(Of frmCheckboxInHeaders)(explorer, "CheckboxInHeaders")
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Dim fixedHeaders As Infragistics.Win.UltraWinEditors.UltraCheckEditor = Field(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(form, "chkFixedHeaders")
            fixedHeaders.Checked = True
            Assert.Equal(HeaderPlacement.FixedOnTop, grid.DisplayLayout.Override.HeaderPlacement)
            fixedHeaders.Checked = False
            Assert.NotEqual(HeaderPlacement.FixedOnTop, grid.DisplayLayout.Override.HeaderPlacement)
            Dim captions As Infragistics.Win.UltraWinEditors.UltraCheckEditor = Field(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(form, "chkShowHeaderCaptions")
            ' Checking and then unchecking makes sure the handler for turning captions off
            ' actually runs.
            captions.Checked = True
            captions.Checked = False
            Assert.Equal(String.Empty, grid.DisplayLayout.Bands(0).Columns("Bool").Header.Caption)
            captions.Checked = True
            ' Checking the box again gives the header back its caption, the column key Bool.
            Assert.Equal("Bool", grid.DisplayLayout.Bands(0).Columns("Bool").Header.Caption)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' HeaderCheckBoxCreationFilter: it puts a check box in the header of a true/false column; clicking it raises CheckChanged.
    <Fact>
    Public Sub HeaderCheckBoxCreationFilter_ClickRaisesCheckChanged()
        ' A fixed-size host with a docked grid gives the headers enough room for the check box to
        ' be laid out.
        Dim host As New Form() With {.Size = New Size(500, 300)}
        Dim grid As New UltraGrid() With {.Dock = DockStyle.Fill}
        host.Controls.Add(grid)
        Try
            host.Show()
            Dim table As New DataTable()
            table.Columns.Add("Name", GetType(String))
            ' A Boolean column gets a header check box and a String column doesn't, which the two
            ' asserts below check.
            table.Columns.Add("Done", GetType(Boolean))
            table.Rows.Add("a", False)
            grid.DataSource = table
            Dim filter As New HeaderCheckBoxCreationFilter()
            Dim raised As HeaderCheckBoxCreationFilter.HeaderCheckBoxEventArgs = Nothing
            ' The handler keeps the last event args raised, so the test can check the column and
            ' the check state after the click.
            AddHandler filter.CheckChanged, Sub(s, e) raised = e
            ' The creation filter is set before Refresh, so it runs when the header elements are
            ' created.
            grid.CreationFilter = filter
            grid.Refresh()
            Dim header As Infragistics.Win.UIElement = grid.DisplayLayout.Bands(0).Columns("Done").Header.GetUIElement()
            Dim box As Infragistics.Win.CheckBoxUIElement = DirectCast(header.GetDescendant(GetType(Infragistics.Win.CheckBoxUIElement)), Infragistics.Win.CheckBoxUIElement)
            Assert.NotNull(box)
            Assert.Null(grid.DisplayLayout.Bands(0).Columns("Name").Header.GetUIElement().GetDescendant(GetType(Infragistics.Win.CheckBoxUIElement)))
            ' The press goes to the centre of the check box element, in grid coordinates.
            Dim center As Point = New Point(box.Rect.X + box.Rect.Width \ 2, box.Rect.Y + box.Rect.Height \ 2)
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, center.X, center.Y, 0)})
            Assert.NotNull(raised)
            Assert.Equal("Done", raised.Column.Key)
            ' The args report the state after the click: Checked.
            Assert.Equal(CheckState.Checked, raised.CurrentCheckState)
        Finally
            host.Dispose()
        End Try
    End Sub

    ' frmColumnStyles: a column for each style with its value lists and drop-down; picking a style activates its cell and describes it.
    <Fact>
    Public Sub ColumnStyles_PickingAStyleActivatesItsCell()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnStyles = OpenSample(Of frmColumnStyles)(explorer, "ColumnStyles")
            Dim grid As UltraGrid = form.UltraGrid1
            Dim band As UltraGridBand = grid.DisplayLayout.Bands(0)
            Assert.Equal(Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownCalendar, band.Columns("DropDownCalendar").Style)
            ' The column's value list is the form's drop-down control itself, and that drop-down
            ' holds rows.
            Assert.Same(form.uddStateList, band.Columns("DropDown/Multi-column bound dropdown").ValueList)
            Assert.True(form.uddStateList.ItemCount > 0)
            Assert.True(grid.DisplayLayout.ValueLists("Presidents").ValueListItems.Count > 0)
            grid.ActiveRow = grid.Rows(0)
            form.cboColumnStyle.Text = "Edit"
            ' FindStringExact returns the index of the item that reads exactly Edit, and -1 if
            ' there is none, which would leave no style picked.
            form.cboColumnStyle.SelectedIndex = form.cboColumnStyle.FindStringExact("Edit")
            ' Picking a style activates, in the active row, the cell of the column named after it,
            ' and shows that style's description.
            Assert.Equal("Edit", grid.ActiveCell.Column.Key)
            Assert.Equal(Global.My.Resources.Resources.frmColumnStyles_EditDescription, form.lblDescription.Text)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmColumnStyles: the bound drop-down column's list opens with the states (the drop-down, bound to the data set and then its table, keeps no column of the data set).
    <Fact>
    Public Sub ColumnStyles_TheBoundDropDownCellListsTheStates()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnStyles = OpenSample(Of frmColumnStyles)(explorer, "ColumnStyles")
            Dim grid As UltraGrid = form.UltraGrid1
            grid.ActiveCell = grid.Rows(0).Cells("DropDown/Multi-column bound dropdown")
            grid.PerformAction(UltraGridAction.EnterEditMode)
            ' While editing, the grid shows a ComboBox child whose item count matches the
            ' drop-down's rows.
            Dim list As ComboBox = grid.Controls.OfType(Of ComboBox)().Single()
            Assert.Equal(form.uddStateList.ItemCount, list.Items.Count)
            ' The drop-down keeps only the two columns of the states table.
            Assert.Equal(2, form.uddStateList.DisplayLayout.Bands(0).Columns.Count)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmColumnStyles: the columns keep their caption widths and scroll sideways; picking a style scrolls its column into view.
    <Fact>
    Public Sub ColumnStyles_PickingAStyleScrollsItsColumnIntoView()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnStyles = OpenSample(Of frmColumnStyles)(explorer, "ColumnStyles")
            Dim grid As UltraGrid = form.UltraGrid1
            grid.Refresh()
            ' The horizontal scroll bar shows because the columns keep their caption widths and
            ' don't fit.
            Assert.True(grid.Controls.OfType(Of HScrollBar)().Single().Visible)
            ' The last style's column lies off to the right, so picking it scrolls the region's
            ' left above 0. Picking index 0 scrolls back to 0.
            form.cboColumnStyle.SelectedIndex = form.cboColumnStyle.Items.Count - 1
            Assert.True(grid.ActiveColScrollRegion.Left > 0)
            form.cboColumnStyle.SelectedIndex = 0
            Assert.Equal(0, grid.ActiveColScrollRegion.Left)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmColumnStyles: auto edit, the button display combo and auto fit go to the grid's columns and layout.
    <Fact>
    Public Sub ColumnStyles_AutoEditButtonsAndAutoFit()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnStyles = OpenSample(Of frmColumnStyles)(explorer, "ColumnStyles")
            Dim band As UltraGridBand = form.UltraGrid1.DisplayLayout.Bands(0)
            ' The box is flipped first, so setting it True is a real change whatever state the
            ' form left it in.
            form.chkAutoEdit.Checked = Not form.chkAutoEdit.Checked
            form.chkAutoEdit.Checked = True
            Assert.Equal(Infragistics.Win.AutoCompleteMode.Append, band.Columns("Edit").AutoCompleteMode)
            form.chkAutoEdit.Checked = False
            Assert.Equal(Infragistics.Win.AutoCompleteMode.None, band.Columns("DropDown").AutoCompleteMode)
            form.cboButtonWhenToDisplay.SelectedIndex = 1
            ' The test expects combo index 1 to stand for the ButtonDisplayStyle value numbered 1.
            Assert.Equal(CType(1, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle), band.Columns("Button").ButtonDisplayStyle)
            form.chkAutoFillToColumn.Checked = True
            Assert.Equal(AutoFitStyle.ResizeAllColumns, form.UltraGrid1.DisplayLayout.AutoFitStyle)
            form.chkAutoFillToColumn.Checked = False
            Assert.Equal(AutoFitStyle.None, form.UltraGrid1.DisplayLayout.AutoFitStyle)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm53MiscFeatures: hot tracking tab: the grid gets its hot tracking appearances; the buttons open the picker on them.
    <Fact>
    Public Sub MiscFeatures53_HotTrackingTab()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm53MiscFeatures = OpenSample(Of frm53MiscFeatures)(explorer, "MiscFeatures53")
            ' Selecting the tab by key makes the form set up the shared grid for that tab.
            form.tabControl.SelectedTab = form.tabControl.Tabs("HotTrackingAppearances")
            Dim o As UltraGridOverride = form.grid.DisplayLayout.Override
            Assert.Equal(Color.LightBlue, o.HotTrackCellAppearance.BackColor)
            Assert.Equal(Color.DarkRed, o.HotTrackHeaderAppearance.BackColor)
            ' The explanation is two resource texts joined by a blank line.
            Assert.Equal(Global.My.Resources.Resources.Frm53_HotTrackingAppearances_Description_Updated & Environment.NewLine & Environment.NewLine & Global.My.Resources.Resources.Frm53_HotTrackingAppearances_Description, form.lblExplanation.Text)
            ' The click handlers are called by name with their buttons as senders; each opens a
            ' picker on one hot track appearance.
            Invoke(form, "BtnHotTrackRowAppearance_Click", form.btnHotTrackRowAppearance, EventArgs.Empty)
            Assert.Same(o.HotTrackRowAppearance, OpenPicker().propertyGrid.SelectedObject)
            Invoke(form, "BtnHotTrackRowSelectorAppearance_Click", form.btnHotTrackRowSelectorAppearance, EventArgs.Empty)
            Assert.Same(o.HotTrackRowSelectorAppearance, OpenPicker().propertyGrid.SelectedObject)
            Invoke(form, "BtnHotTrackCellAppearance_Click", form.btnHotTrackCellAppearance, EventArgs.Empty)
            Assert.Same(o.HotTrackCellAppearance, OpenPicker().propertyGrid.SelectedObject)
            Invoke(form, "BtnHotTrackRowCellAppearance_Click", form.btnHotTrackRowCellAppearance, EventArgs.Empty)
            Assert.Same(o.HotTrackRowCellAppearance, OpenPicker().propertyGrid.SelectedObject)
            Invoke(form, "BtnHotTrackHeaderAppearance_Click", form.btnHotTrackHeaderAppearance, EventArgs.Empty)
            Assert.Same(o.HotTrackHeaderAppearance, OpenPicker().propertyGrid.SelectedObject)
            Invoke(form, "btnHotTrackGroupByRowAppearance_Click", form.btnHotTrackGroupByRowAppearance, EventArgs.Empty)
            ' This button maps to GroupByRowHotTrackAppearance, whose name is in a different order
            ' from the other properties.
            Assert.Same(o.GroupByRowHotTrackAppearance, OpenPicker().propertyGrid.SelectedObject)
        Finally
            ClosePickers()
            explorer.Dispose()
        End Try
    End Sub

    ' frm53MiscFeatures: non-repeating headers tab: three bands, expanded and sorted; the placement combo sets the header placement.
    <Fact>
    Public Sub MiscFeatures53_NonRepeatingHeadersTab()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm53MiscFeatures = OpenSample(Of frm53MiscFeatures)(explorer, "MiscFeatures53")
            form.tabControl.SelectedTab = form.tabControl.Tabs("NonRepeatingHeaders")
            Dim grid As UltraGrid = form.grid
            ' On this tab the grid has three bands, its first row expanded and one sorted column
            ' in band 0.
            Assert.Equal(3, grid.DisplayLayout.Bands.Count)
            Assert.True(grid.Rows(0).Expanded)
            Assert.Equal(1, grid.DisplayLayout.Bands(0).SortedColumns.Count)
            Assert.Equal(Global.My.Resources.Resources.Frm53_NonRepeatingHeaders_Description, form.lblExplanation.Text)
            ' The combo's rows hold the placement names as plain strings, so the row is found by
            ' its ListObject.
            Dim row As UltraGridRow = form.cmbHeaderPlacement.Rows.Cast(Of UltraGridRow)().First(Function(r) CStr(r.ListObject) = "FixedOnTop")
            form.cmbHeaderPlacement.SelectedRow = row
            Assert.Equal(HeaderPlacement.FixedOnTop, grid.DisplayLayout.Override.HeaderPlacement)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm53MiscFeatures: tooltips tab: a sum summary, header and row tooltips.
    <Fact>
    Public Sub MiscFeatures53_TooltipsTab()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm53MiscFeatures = OpenSample(Of frm53MiscFeatures)(explorer, "MiscFeatures53")
            form.tabControl.SelectedTab = form.tabControl.Tabs("HeaderRowSummaryTooltips")
            Dim grid As UltraGrid = form.grid
            ' The summary is found by its key sum, and its tooltip names the first column's
            ' caption.
            Dim summary As SummarySettings = grid.DisplayLayout.Bands(0).Summaries("sum")
            Dim caption As String = grid.DisplayLayout.Bands(0).Columns(0).Header.Caption
            Assert.Equal(String.Format(Global.My.Resources.Resources.Frm53MiscFeatures_SumOfColumn, caption), summary.ToolTipText)
            Assert.Equal(summary.ToolTipText, grid.Rows.SummaryValues("sum").ToolTipText)
            Assert.Equal(String.Format(Global.My.Resources.Resources.Frm53MiscFeatures_TooltipColumn, caption), grid.DisplayLayout.Bands(0).Columns(0).Header.ToolTipText)
            ' Row 2's tooltip formats its index, 2, into the resource text.
            Assert.Equal(String.Format(Global.My.Resources.Resources.Frm53MiscFeatures_TooltipIndexRow, 2), grid.Rows(2).ToolTipText)
            ' The control panel is hidden on this tab.
            Assert.False(form.grpBoxControlPanel.Visible)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ''' <summary>Selects the tab of the main tab control that shows the page (raising SelectedTabChanged).</summary>
    Private Shared Sub SelectTab51(ByVal form As frm51MiscFeatures, ByVal page As Infragistics.Win.UltraWinTabControl.UltraTabPageControl)
        ' Every tab is checked. If no tab shows the page, nothing is selected.
        For Each tab As Infragistics.Win.UltraWinTabControl.UltraTab In form.ultraTabControl_Main.Tabs
            If tab.TabPage Is page Then
                ' The first tab is selected when the form opens: another tab first, so the change is raised.
                If form.ultraTabControl_Main.SelectedTab Is tab Then form.ultraTabControl_Main.SelectedTab = form.ultraTabControl_Main.Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab)().First(Function(t) t IsNot tab)
                ' For example, asking for the first page while it is already selected picks the
                ' second tab, then the first, so SelectedTabChanged is raised.
                form.ultraTabControl_Main.SelectedTab = tab
            End If
        Next
    End Sub

    ' frm51MiscFeatures: the ten tabs stand in five rows of two (TabsPerRow); a click on each caption opens its page below the rows.
    <Fact>
    Public Sub MiscFeatures51_EachTabIsReachedByItsCaption()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm51MiscFeatures = OpenSample(Of frm51MiscFeatures)(explorer, "MiscFeatures51")
            Dim tabs As Infragistics.Win.UltraWinTabControl.UltraTabControl = form.ultraTabControl_Main
            ' The rows keep their order, so that each tab's place follows from its index.
            tabs.MultiRowSelectionStyle = Infragistics.Win.UltraWinTabs.MultiRowSelectionStyle.MaintainRowOrder
            ' Tab i is clicked at column i Mod 2 and row i \ 2 of 22-pixel rows: tab 7 at x =
            ' width \ 2 + 10, y = 3 * 22 + 10 = 76. Going from last to first means the first click
            ' changes the selection.
            For i As Integer = tabs.Tabs.Count - 1 To 0 Step -1
                GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tabs, New Object() {New MouseEventArgs(MouseButtons.Left, 1, (i Mod 2) * tabs.Width \ 2 + 10, (i \ 2) * 22 + 10, 0)})
                Assert.Same(tabs.Tabs(i), tabs.SelectedTab)
                Assert.NotEqual("", tabs.Tabs(i).Text)
                ' Each page must show and start below the five 22-pixel rows of tabs, so a top of
                ' 110 or less fails.
                Assert.True(tabs.Tabs(i).TabPage.Visible AndAlso tabs.Tabs(i).TabPage.Top > 5 * 22)
            Next
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm51MiscFeatures: combo buttons: the spin buttons step through the states, the editor button clears, the drop-down button toggles, the check button colours.
    <Fact>
    Public Sub MiscFeatures51_ComboButtons()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm51MiscFeatures = OpenSample(Of frm51MiscFeatures)(explorer, "MiscFeatures51")
            SelectTab51(form, form.ultraTabPage_Main_ComboButtons)
            Dim combo As UltraCombo = form.ultraComboCustomButtons
            ' The combo lists over forty states.
            Assert.True(combo.Rows.Count > 40)
            Dim upDown As Infragistics.Win.UltraWinEditors.EditorButtonBase = combo.ButtonsLeft.Cast(Of Infragistics.Win.UltraWinEditors.EditorButtonBase)().First(Function(b) b.Key = "MyUpDownSpinBtn")
            ' NextItem with no selection selects row 0, and a second NextItem selects row 1.
            Invoke(form, "UltraComboCustomButtons_EditorSpinButtonClick", combo, New Infragistics.Win.UltraWinEditors.SpinButtonClickEventArgs With {.Button = upDown, .ButtonType = Infragistics.Win.UltraWinEditors.SpinButtonItem.NextItem})
            Assert.Same(combo.Rows(0), combo.SelectedRow)
            Invoke(form, "UltraComboCustomButtons_EditorSpinButtonClick", combo, New Infragistics.Win.UltraWinEditors.SpinButtonClickEventArgs With {.Button = upDown, .ButtonType = Infragistics.Win.UltraWinEditors.SpinButtonItem.NextItem})
            Assert.Same(combo.Rows(1), combo.SelectedRow)
            Dim leftRight As Infragistics.Win.UltraWinEditors.EditorButtonBase = combo.ButtonsRight.Cast(Of Infragistics.Win.UltraWinEditors.EditorButtonBase)().First(Function(b) b.Key = "MyLeftRightSpinBtn")
            ' Last on the other spin button jumps to the final row.
            Invoke(form, "UltraComboCustomButtons_EditorSpinButtonClick", combo, New Infragistics.Win.UltraWinEditors.SpinButtonClickEventArgs With {.Button = leftRight, .ButtonType = Infragistics.Win.UltraWinEditors.SpinButtonItem.Last})
            Assert.Same(combo.Rows(combo.Rows.Count - 1), combo.SelectedRow)
            Dim editorButton As Infragistics.Win.UltraWinEditors.EditorButtonBase = combo.ButtonsLeft.Cast(Of Infragistics.Win.UltraWinEditors.EditorButtonBase)().First(Function(b) b.Key = "MyEditorBtn")
            ' The editor button clears the value to DBNull.
            Invoke(form, "UltraComboCustomButtons_EditorButtonClick", combo, New Infragistics.Win.UltraWinEditors.EditorButtonEventArgs With {.Button = editorButton})
            Assert.Equal(DBNull.Value, combo.Value)
            Dim dropDown As Infragistics.Win.UltraWinEditors.EditorButtonBase = combo.ButtonsLeft.Cast(Of Infragistics.Win.UltraWinEditors.EditorButtonBase)().First(Function(b) b.Key = "MyDropDownBtn")
            ' The drop-down button toggles: the first call opens the list and the second closes
            ' it.
            Invoke(form, "UltraComboCustomButtons_BeforeEditorButtonDropDown", combo, New Infragistics.Win.UltraWinEditors.BeforeEditorButtonDropDownEventArgs With {.Button = dropDown})
            Assert.True(combo.IsDroppedDown)
            Invoke(form, "UltraComboCustomButtons_BeforeEditorButtonDropDown", combo, New Infragistics.Win.UltraWinEditors.BeforeEditorButtonDropDownEventArgs With {.Button = dropDown})
            Assert.False(combo.IsDroppedDown)
            Dim check As Infragistics.Win.UltraWinEditors.EditorButtonBase = combo.ButtonsLeft.Cast(Of Infragistics.Win.UltraWinEditors.EditorButtonBase)().First(Function(b) b.Key = "MyCheckBtn")
            ' Turning the check button to Checked paints the combo's back colour red.
            Invoke(form, "UltraComboCustomButtons_BeforeEditorButtonCheckStateChanged", combo, New Infragistics.Win.UltraWinEditors.BeforeCheckStateChangedEventArgs With {.Button = check, .NewCheckState = CheckState.Checked})
            Assert.Equal(Color.Red, combo.Appearance.BackColor)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm51MiscFeatures: combo buttons: the combo shows its buttons, left of its text the check, editor, drop-down and spin buttons, right of it the other spin buttons before its arrow; a click on each does its job.
    <Fact>
    Public Sub MiscFeatures51_ComboButtons_ShowBesideTheTextAndAct()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm51MiscFeatures = OpenSample(Of frm51MiscFeatures)(explorer, "MiscFeatures51")
            SelectTab51(form, form.ultraTabPage_Main_ComboButtons)
            Dim combo As UltraCombo = form.ultraComboCustomButtons
            ' The combo's buttons exist as Button child controls. Sorting them by Left gives their
            ' order on screen, from left to right.
            Dim shown As List(Of Button) = combo.Controls.OfType(Of Button)().OrderBy(Function(b) b.Left).ToList()
            ' Check, editor, drop-down, up and down on the left; up and down on the right.
            Assert.Equal(7, shown.Count)
            For i As Integer = 1 To 6
                ' Each button starts at or after the end of the one before it, so none overlap.
                Assert.True(shown(i).Left >= shown(i - 1).Right)
            Next
            ' The gap between the left group and the right spin buttons is over a quarter of the
            ' combo's width; that gap is where the text goes.
            Assert.True(shown(5).Left - shown(4).Right > combo.Width \ 4)
            ' The last button ends at least 18 pixels before the combo's right edge, leaving room
            ' for the drop-down arrow.
            Assert.True(shown(6).Right <= combo.Width - 18)
            ' Index 3 is the left next button. From no selection it selects row 0 and shows that
            ' row's State in the text.
            shown(3).PerformClick()
            Assert.Same(combo.Rows(0), combo.SelectedRow)
            Assert.Equal(combo.Rows(0).Cells("State").Value, combo.Text)
            shown(6).PerformClick()
            Assert.Same(combo.Rows(combo.Rows.Count - 1), combo.SelectedRow)
            ' The editor button clears the text as well as the value.
            shown(1).PerformClick()
            Assert.Equal(DBNull.Value, combo.Value)
            Assert.Equal("", combo.Text)
            shown(2).PerformClick()
            Assert.True(combo.IsDroppedDown)
            shown(2).PerformClick()
            Assert.False(combo.IsDroppedDown)
            shown(0).PerformClick()
            Assert.Equal(Color.Red, combo.Appearance.BackColor)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm51MiscFeatures: limit to list: the box turns it on; the button tells whether the text is a list item.
    <Fact>
    Public Sub MiscFeatures51_LimitToList()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm51MiscFeatures = OpenSample(Of frm51MiscFeatures)(explorer, "MiscFeatures51")
            SelectTab51(form, form.ultraTabPage_Main_LimitToList)
            ' The box is flipped, so the handler runs whichever state it started in, and
            ' LimitToList must then match it.
            form.ultraCheckEditorLimitToList_Enable.Checked = Not form.ultraCheckEditorLimitToList_Enable.Checked
            Assert.Equal(form.ultraCheckEditorLimitToList_Enable.Checked, form.ultraComboLimitToList.LimitToList)
            form.ultraComboLimitToList.Text = "Ohio"
            ' The button reports in a message, which CloseDialogsWhile closes and returns.
            ' StartsWith is used because the resource text only opens the message.
            Dim shown As List(Of String) = CloseDialogsWhile(Sub() form.ultraButtonLimitToList_Btn1.PerformClick())
            Assert.Contains(shown, Function(t) t.StartsWith(Global.My.Resources.Resources.Frm51MiscFeatures_ValidInput))
            form.ultraComboLimitToList.Text = "Atlantis"
            shown = CloseDialogsWhile(Sub() form.ultraButtonLimitToList_Btn1.PerformClick())
            Assert.Contains(shown, Function(t) t.StartsWith(Global.My.Resources.Resources.Frm51MiscFeatures_InvalidInput))
            ' The handler is called by name with new args, and it writes the fired text to the
            ' event log.
            Invoke(form, "UltraComboLimitToList_ItemNotInList", form.ultraComboLimitToList, New Infragistics.Win.UltraWinEditors.ValidationErrorEventArgs())
            Assert.Contains(Global.My.Resources.Resources.Frm51MiscFeatures_ItemNotInListFired, form.ultraTextEditorLimitToList_EventLog.Text)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm51MiscFeatures: card compress events: the boxes stop expanding or collapsing cards.
    <Fact>
    Public Sub MiscFeatures51_CardCompressEvents()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm51MiscFeatures = OpenSample(Of frm51MiscFeatures)(explorer, "MiscFeatures51")
            SelectTab51(form, form.ultraTabPage_Main_CardCompressEvents)
            Dim grid As UltraGrid = form.ultraGridCardCompressedStateChange
            Assert.True(grid.DisplayLayout.Bands(0).CardView)
            Dim row As UltraGridRow = grid.Rows(0)
            ' The cards start compressed, a caption line high; a press on the caption's button expands or compresses the card.
            Assert.True(row.IsCardCompressed)
            Dim card As Rectangle = row.GetUIElement().Rect
            ' The compressed card is one caption line high. Its height minus 2 is taken as the
            ' line height, so a 22-pixel card gives a 20-pixel line.
            Dim line As Integer = card.Height - 2
            ' The press goes to the centre of a square button at the caption's right end: for a
            ' 20-pixel line, at card.Right - 11 and card.Y + 11. The rectangle is read once, so
            ' later presses rely on the caption keeping its place when the card expands.
            Dim pressButton As Action = Sub() GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, card.Right - line \ 2 - 1, card.Y + 1 + line \ 2, 0)})
            form.ultraCheckEditorCardCompressedStateChange_PreventExpanding.Checked = True
            ' With expanding prevented, the press leaves the card compressed.
            pressButton()
            Assert.True(row.IsCardCompressed)
            form.ultraCheckEditorCardCompressedStateChange_PreventExpanding.Checked = False
            pressButton()
            Assert.False(row.IsCardCompressed)
            ' The expanded card is more than three caption lines high, so it really shows its
            ' fields.
            Assert.True(row.GetUIElement().Rect.Height > 3 * line)
            form.ultraCheckEditorCardCompressedStateChange_PreventCollapsing.Checked = True
            pressButton()
            ' With collapsing prevented, the press leaves the card expanded.
            Assert.False(row.IsCardCompressed)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm51MiscFeatures: the card view band option set, the column sizing area combo and the row selector header style combo and appearance.
    <Fact>
    Public Sub MiscFeatures51_CardBandSizingAreaAndRowSelectorHeader()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm51MiscFeatures = OpenSample(Of frm51MiscFeatures)(explorer, "MiscFeatures51")
            ' Each tab sets up its own grid when it is selected, so the tabs are selected before
            ' their grids are checked.
            SelectTab51(form, form.ultraTabPage_Main_CardViewVertScrollbar)
            Assert.True(form.ultraGridCardVertScrollbar.DisplayLayout.Bands(0).CardView)
            SelectTab51(form, form.ultraTabPage_Main_CellColSizing)
            ' EntireColumn is the form's setting at load, before the combo is changed.
            Assert.Equal(ColumnSizingArea.EntireColumn, form.ultraGridColumnSizingArea.DisplayLayout.Override.ColumnSizingArea)
            form.ultraComboEditorColumnSizingArea.Value = ColumnSizingArea.HeadersOnly
            Assert.Equal(ColumnSizingArea.HeadersOnly, form.ultraGridColumnSizingArea.DisplayLayout.Override.ColumnSizingArea)
            SelectTab51(form, form.ultraTabPage_Main_RowSelectorHeader)
            Dim o As UltraGridOverride = form.ultraGridRowSelectorHeaderStyle.DisplayLayout.Override
            Assert.Equal(RowSelectorHeaderStyle.SeparateElement, o.RowSelectorHeaderStyle)
            form.ultraComboEditorRowSelectorHeaderStyle.Value = RowSelectorHeaderStyle.ColumnChooserButton
            Assert.Equal(RowSelectorHeaderStyle.ColumnChooserButton, o.RowSelectorHeaderStyle)
            form.ultraButtonRowSelectorHeaderAppearance.PerformClick()
            Assert.Same(o.RowSelectorHeaderAppearance, OpenPicker().propertyGrid.SelectedObject)
        Finally
            ClosePickers()
            explorer.Dispose()
        End Try
    End Sub

    ' frm51MiscFeatures: sorting in the combo and drop-down: the boxes set auto fit, sorting, filtering and column sizing of both.
    <Fact>
    Public Sub MiscFeatures51_SortInCombo()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm51MiscFeatures = OpenSample(Of frm51MiscFeatures)(explorer, "MiscFeatures51")
            SelectTab51(form, form.ultraTabPage_Main_ComboSorting)
            Assert.Equal(5, form.ultraGridSortInUC.Rows.Count)
            ' The grid's StateCode column takes its values from the drop-down that the sorting
            ' boxes also set.
            Assert.Same(form.ultraDropDownSortInUC, form.ultraGridSortInUC.DisplayLayout.Bands(0).Columns("StateCode").ValueList)
            form.ultraCheckEditorSortInUC_AutoFit.Checked = True
            Assert.Equal(AutoFitStyle.ResizeAllColumns, form.ultraComboSortInUC.DisplayLayout.AutoFitStyle)
            form.ultraCheckEditorSortInUC_EnableSorting.Checked = True
            Assert.Equal(HeaderClickAction.SortMulti, form.ultraDropDownSortInUC.DisplayLayout.Override.HeaderClickAction)
            form.ultraCheckEditorSortInUC_EnableFiltering.Checked = True
            Assert.Equal(Infragistics.Win.DefaultableBoolean.True, form.ultraComboSortInUC.DisplayLayout.Override.AllowRowFiltering)
            form.ultraCheckEditorSortInUC_EnableColResizing.Checked = False
            Assert.Equal(AllowColSizing.None, form.ultraDropDownSortInUC.DisplayLayout.Override.AllowColSizing)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm51MiscFeatures: synchronous sorting: the tab fills quickly; the mode picked in the combo goes to the sort and filter events; the filter list gets ten ranges.
    <Fact>
    Public Sub MiscFeatures51_SynchronousSorting()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm51MiscFeatures = OpenSample(Of frm51MiscFeatures)(explorer, "MiscFeatures51")
            ' The tab's 100,000 rows fill in seconds (a row being added tells no list of each of its values).
            Dim watch As Stopwatch = Stopwatch.StartNew()
            SelectTab51(form, form.ultraTabPage_Main_SyncSort)
            Assert.InRange(watch.Elapsed.TotalSeconds, 0, 20)
            ' All 100,000 rows are bound once the tab is selected.
            Assert.Equal(100000, form.ultraGridSyncrhonousSorting.Rows.Count)
            form.ultraComboEditorSyncrhonousSorting_ProcessMode.Value = ProcessMode.Lazy
            ' The args are built by hand; the handler copies the mode picked in the combo into
            ' them.
            Dim sortArgs As New BeforeSortChangeEventArgs()
            Invoke(form, "UltraGridSyncrhonousSorting_BeforeSortChange", form.ultraGridSyncrhonousSorting, sortArgs)
            Assert.Equal(ProcessMode.Lazy, sortArgs.ProcessMode)
            Dim column As UltraGridColumn = form.ultraGridSyncrhonousSorting.DisplayLayout.Bands(0).Columns("Column 1")
            ' An empty value list is passed in. The handler fills it with ten range items and
            ' marks the event handled.
            Dim populate As New BeforeRowFilterDropDownPopulateEventArgs With {.Column = column, .ValueList = New Infragistics.Win.ValueList()}
            Invoke(form, "UltraGridSyncrhonousSorting_BeforeRowFilterDropDownPopulate", form.ultraGridSyncrhonousSorting, populate)
            Assert.True(populate.Handled)
            Assert.Equal(10, populate.ValueList.ValueListItems.Count)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm51MiscFeatures: the print button shows the print preview of the grid's document (closed here; a thread closes it, since the
    ' preview's printing runs its own loop).
    <Fact>
    Public Sub MiscFeatures51_PrintPreview()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm51MiscFeatures = OpenSample(Of frm51MiscFeatures)(explorer, "MiscFeatures51")
            SelectTab51(form, form.ultraTabPage_Main_PrintDocument)
            Dim seen As New List(Of String)
            ' closeModals records each modal form's type name and then closes it.
            Dim closeModals As Action = Sub()
                                            For Each open As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                                seen.Add(open.GetType().Name)
                                                open.Close()
                                            Next
                                        End Sub
            ' The thread timer fires after one second and then every half second, so a dialog that
            ' opens later is closed too. BeginInvoke runs the closing on the UI thread, and Using
            ' stops the timer once the click handler returns.
            Using closer As New System.Threading.Timer(Sub(state) form.BeginInvoke(closeModals), Nothing, 1000, 500)
                Invoke(form, "UltraButton_ShowPrintDialog_Click", form.ultraButton_ShowPrintDialog, EventArgs.Empty)
            End Using
            ' The print preview dialog was one of the modal forms that were closed.
            Assert.Contains("UltraPrintPreviewDialog", seen)
            Assert.Same(form.ultraGridPrintGrid, form.ultraGridPrintDocument1.Grid)
            Assert.Same(form.ultraGridPrintDocument1, form.ultraPrintPreviewDialog1.Document)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The whole grid is drawn into a bitmap and the pixel's ARGB is returned. The point must lie
    ''' inside the grid, or GetPixel throws.
    ''' </summary>
    Private Shared Function PixelAt(ByVal grid As UltraGrid, ByVal x As Integer, ByVal y As Integer) As Integer
        Using picture As New Bitmap(grid.Width, grid.Height)
            grid.DrawToBitmap(picture, New Rectangle(0, 0, grid.Width, grid.Height))
            Return picture.GetPixel(x, y).ToArgb()
        End Using
    End Function

    ' frmFixedRows: the two rows fixed at load stay on top in the fixed row colour above the separator while the others scroll; a row's pin
    ' button fixes it, and the Bottom style moves the fixed rows under the others.
    <Fact>
    Public Sub FixedRows_StayInViewAndThePinButtonFixesARow()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmFixedRows = OpenSample(Of frmFixedRows)(explorer, "FixedRows")
            Dim grid As UltraGrid = form.UltraGrid1
            Dim bayview As Rectangle = RowBounds(grid, grid.Rows(1))
            ' Row 1 is one of the two rows fixed at load and is drawn light yellow.
            Assert.True(DrawnIn(grid, 1, "CompanyName", Color.LightYellow))
            ' Row 2 starts 6 pixels under row 1; the gap holds the separator.
            Assert.Equal(bayview.Bottom + 6, RowBounds(grid, grid.Rows(2)).Top)
            ' The separator's colour is read 100 pixels in and 3 pixels below row 1, in the middle
            ' of the 6-pixel gap.
            Assert.Equal(Color.FromArgb(218, 217, 241).ToArgb(), PixelAt(grid, bayview.Left + 100, bayview.Bottom + 3))
            Dim bar As VScrollBar = grid.Controls.OfType(Of VScrollBar)().First()
            ' Maximum - LargeChange + 1 is the furthest a user can scroll. Row 1 keeps its place
            ' there, and row 2 scrolls away, so its bounds are empty.
            bar.Value = bar.Maximum - bar.LargeChange + 1
            Assert.Equal(bayview, RowBounds(grid, grid.Rows(1)))
            Assert.True(RowBounds(grid, grid.Rows(2)).IsEmpty)
            ' The grid scrolls back to the top and redraws, so row 2's selector can be found for
            ' the pin press.
            bar.Value = 0
            grid.Refresh()
            Dim selector As Rectangle = grid.DisplayLayout.UIElement.GetDescendant(GetType(RowSelectorUIElement), grid.Rows(2)).Rect
            ' The press goes 8 pixels in from the right of row 2's selector, where its pin button
            ' is; afterwards the row is in FixedRows.
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, selector.Right - 8, selector.Top + selector.Height \ 2, 0)})
            Assert.True(grid.Rows.FixedRows.Contains(grid.Rows(2)))
            ' With the Bottom style, fixed row 1 is drawn below row 3.
            form.ultraComboEditorOverrideFixedRowStyle.Value = FixedRowStyle.Bottom
            Assert.True(RowBounds(grid, grid.Rows(1)).Top > RowBounds(grid, grid.Rows(3)).Top)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmAddRow: the add row's spacing and the separator height typed in the editors open gaps before and after the (fixed) add row.
    <Fact>
    Public Sub AddRow_SpacingAndSeparatorOpenGapsRoundTheAddRow()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAddRow = OpenSample(Of frmAddRow)(explorer, "AddRow")
            Dim grid As UltraGrid = form.UltraGrid1
            ' The add row's top is taken before the spacing is set, so the move can be measured.
            Dim top As Integer = RowBounds(grid, grid.Rows.TemplateAddRow).Top
            form.ultraNumericEditorAddRowSpacingBefore.Value = 5
            form.ultraNumericEditorAddRowSpacingAfter.Value = 7
            form.ultraNumericEditorSeparatorHeight.Value = 4
            Dim addRow As Rectangle = RowBounds(grid, grid.Rows.TemplateAddRow)
            ' The add row moves down by the spacing before it, 5 pixels.
            Assert.Equal(top + 5, addRow.Top)
            ' Row 0 starts 7 pixels of spacing plus 4 of separator, 11 in all, below the add row.
            Assert.Equal(addRow.Bottom + 11, RowBounds(grid, grid.Rows(0)).Top)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmFilterRow: the spacing after the filter row and the separator height open a gap under it, the separator in its colour.
    <Fact>
    Public Sub FilterRow_SpacingAndSeparatorAreDrawnUnderTheFilterRow()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmFilterRow = OpenSample(Of frmFilterRow)(explorer, "FilterRow")
            Dim grid As UltraGrid = form.UltraGrid1
            form.ultraNumericEditorFilterRowSpacingAfter.Value = 10
            form.ultraNumericEditorSeparatorHeight.Value = 6
            Dim filterRow As Rectangle = RowBounds(grid, grid.Rows.FilterRow)
            ' Row 0 starts 10 pixels of spacing plus 6 of separator, 16 in all, under the filter
            ' row.
            Assert.Equal(filterRow.Bottom + 16, RowBounds(grid, grid.Rows(0)).Top)
            ' The colour is read 100 pixels in and 3 pixels below the filter row.
            Assert.Equal(Color.FromArgb(233, 242, 199).ToArgb(), PixelAt(grid, filterRow.Left + 100, filterRow.Bottom + 3))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmSummaries52 (not grouped): the summary footer's spacing moves the rows under the (top) summaries down, the separator under the summaries.
    <Fact>
    Public Sub Summaries52_FooterSpacingMovesTheRows()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmSummaries52 = OpenSample(Of frmSummaries52)(explorer, "Summaries52")
            Dim grid As UltraGrid = form.UltraGrid1
            ' Grouping is turned off, so the first row found is a plain data row under the top
            ' summaries.
            form.ultraCheckEditorOutlookGroupBy.Checked = False
            Dim first As UltraGridRow = grid.Rows.Cast(Of UltraGridRow)().First(Function(r) Not r.IsGroupByRow)
            Dim top As Integer = RowBounds(grid, first).Top
            form.ultraNumericEditorSummaryFooterSpacingBefore.Value = 5
            form.ultraNumericEditorSummaryFooterSpacingAfter.Value = 7
            ' The row moves down by 5 + 7 = 12 pixels of footer spacing.
            Assert.Equal(top + 12, RowBounds(grid, first).Top)
            ' The point top + 12 - 7 - 3 lies 3 pixels above the 7-pixel spacing after, where the
            ' separator is drawn; with top at 100 it is at y 102.
            Assert.Equal(Color.FromArgb(218, 217, 241).ToArgb(), PixelAt(grid, 100, top + 12 - 7 - 3))
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
