' Drives the MiscFeatures52 and RowEditTemplate samples with simulated mouse input and checks the
' grid's answers. These cover column order after a tab change, double-click logging, caret
' placement by click action, button column width, summary buttons, and which UI types open the row
' edit template. Mouse invokes a protected Control handler by name through reflection with the
' left button. It passes a click count of 1 for OnMouseDown and 2 for any other name, so the one
' helper serves both presses and double clicks. Run opens the sample in a fresh explorer, passes
' the form and its grid named grid to the test body, and disposes the explorer in Finally.
' SelectTab pumps messages after each switch.
Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTabControl
Imports SamplesExplorer
Imports Xunit

' 5.2's column order, double clicks, edit modes, button column and summaries; the row edit template's UI types.
Public Class MiscFeatures52GridTests

    Private Shared Sub Mouse(ByVal g As UltraGrid, ByVal name As String, ByVal x As Integer, ByVal y As Integer)
        GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, New Object() {New MouseEventArgs(MouseButtons.Left, If(name = "OnMouseDown", 1, 2), x, y, 0)})
    End Sub

    Private Shared Sub Run(ByVal test As Action(Of frm52MiscFeatures, UltraGrid))
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm52MiscFeatures = OpenSample(Of frm52MiscFeatures)(explorer, "MiscFeatures52", New List(Of String))
            test(form, Field(Of UltraGrid)(form, "grid"))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    Private Shared Sub SelectTab(ByVal form As frm52MiscFeatures, ByVal key As String)
        Dim tabs As UltraTabControl = Field(Of UltraTabControl)(form, "tabControl")
        tabs.SelectedTab = tabs.Tabs(key)
        Application.DoEvents()
    End Sub

    ' A column moved on Column Moving is back in its place on Wrap Header Text, where the first column takes the caption.
    <Fact>
    Public Sub MiscFeatures52_MovedColumnIsBackInPlaceOnTheNextTab()
        Run(Sub(form, g)
                Dim cols As ColumnsCollection = g.DisplayLayout.Bands(0).Columns
                SelectTab(form, "columnMovingAndSpanResizing")
                ' Column 0 is moved to visible position 2 on the moving tab.
                cols(0).Header.VisiblePosition = 2
                SelectTab(form, "wrapHeaderText")
                ' Hidden columns are skipped, and the visible column with the lowest
                ' VisiblePosition must again be column 0.
                Dim first As UltraGridColumn = cols.Cast(Of UltraGridColumn)().Where(Function(c) Not c.Hidden).OrderBy(Function(c) c.Header.VisiblePosition).First()
                Assert.Same(cols(0), first)
            End Sub)
    End Sub

    ' Double clicks on a header and on a row selector are logged.
    <Fact>
    Public Sub MiscFeatures52_HeaderAndRowSelectorDoubleClicksAreLogged()
        Run(Sub(form, g)
                SelectTab(form, "doubleClickEvents")
                Dim header As Rectangle = g.DisplayLayout.Bands(0).Columns("fname").Header.GetUIElement().Rect
                Mouse(g, "OnMouseDoubleClick", header.X + header.Width \ 2, header.Y + header.Height \ 2)
                Dim cell As Rectangle = g.Rows(1).Cells("custID").GetUIElement(Nothing, Nothing).Rect
                ' The double click lands 4 pixels left of row 1's custID cell at its mid-height,
                ' where the row selector area is expected.
                Mouse(g, "OnMouseDoubleClick", cell.X - 4, cell.Y + cell.Height \ 2)
                Dim log As ListBox = Field(Of ListBox)(form, "lstDoubleClickEvents_Log")
                ' Exactly two entries must be logged, in order: the header double click naming
                ' fname, then the row selector one.
                Assert.Equal(2, log.Items.Count)
                Assert.Contains("fname", log.Items(0).ToString())
                Assert.Contains("RowSelectorArea", log.Items(1).ToString())
            End Sub)
    End Sub

    ' Edit puts the caret where the cell was clicked; EditAndSelectText selects the whole text.
    <Fact>
    Public Sub MiscFeatures52_EditPutsTheCaretAtTheClick()
        Run(Sub(form, g)
                SelectTab(form, "editAndSelectText")
                Dim combo As UltraCombo = Field(Of UltraCombo)(form, "cmbEditAndSelectText_CellClickAction")
                ' Combo rows are matched by the text of their first cell.
                combo.SelectedRow = combo.Rows.Cast(Of UltraGridRow)().First(Function(r) r.Cells(0).Text = "Edit")
                Dim cell As Rectangle = g.Rows(1).Cells("lname").GetUIElement(Nothing, Nothing).Rect
                ' The press lands 5 pixels in plus the width of "Va" measured in the grid font
                ' with no padding. With a cell at X 100 and a measured width of 14, x is 119, so
                ' the caret should fall at index 2.
                Mouse(g, "OnMouseDown", cell.X + 5 + TextRenderer.MeasureText("Va", g.Font, Size.Empty, TextFormatFlags.NoPadding).Width, cell.Y + cell.Height \ 2)
                Dim box As TextBox = g.Controls.OfType(Of TextBox)().Single()
                ' A zero selection length with a start of 2 means Edit placed a caret rather than
                ' selecting text.
                Assert.Equal(0, box.SelectionLength)
                Assert.Equal(2, box.SelectionStart)
                ' Edit mode is ended before the click action changes, and the next press goes to
                ' row 2's cell.
                g.PerformAction(UltraGridAction.ExitEditMode)
                combo.SelectedRow = combo.Rows.Cast(Of UltraGridRow)().First(Function(r) r.Cells(0).Text = "EditAndSelectText")
                cell = g.Rows(2).Cells("lname").GetUIElement(Nothing, Nothing).Rect
                Mouse(g, "OnMouseDown", cell.X + 10, cell.Y + cell.Height \ 2)
                box = g.Controls.OfType(Of TextBox)().Single()
                ' Under EditAndSelectText, the selection must span the editor's whole text.
                Assert.Equal(box.Text.Length, box.SelectionLength)
            End Sub)
    End Sub

    ' The fname button column is wide enough for "Claudia".
    <Fact>
    Public Sub MiscFeatures52_ButtonColumnShowsItsText()
        Run(Sub(form, g)
                SelectTab(form, "buttonStyleProperty")
                Dim cell As Rectangle = g.Rows(1).Cells("fname").GetUIElement(Nothing, Nothing).Rect
                ' The cell must be more than 8 pixels wider than the measured text; the actual
                ' width is the failure message.
                Assert.True(cell.Width > TextRenderer.MeasureText("Claudia", g.Font).Width + 8, cell.Width.ToString())
            End Sub)
    End Sub

    ' Special Row Separator allows summaries by data type: a header's summary button asks for the dialog.
    <Fact>
    Public Sub MiscFeatures52_SummaryButtonsShowByDataType()
        Run(Sub(form, g)
                SelectTab(form, "SpecialRowSeparator")
                Dim asked As UltraGridColumn = Nothing
                ' The handler records the column and cancels, so the summary dialog never opens
                ' during the test.
                AddHandler g.BeforeSummaryDialog, Sub(s, e)
                                                      asked = e.Column
                                                      e.Cancel = True
                                                  End Sub
                Dim header As Rectangle = g.DisplayLayout.Bands(0).Columns("lname").Header.GetUIElement().Rect
                ' The press lands 8 pixels in from the lname header's right edge at mid-height,
                ' where the summary button is aimed.
                Mouse(g, "OnMouseDown", header.Right - 8, header.Y + header.Height \ 2)
                Assert.NotNull(asked)
                Assert.Equal("lname", asked.Key)
            End Sub)
    End Sub

    ' With only RowSelector checked, a click on a row selector opens the template and a double click on a row doesn't.
    <Fact>
    Public Sub RowEditTemplate_UITypesChooseWhatOpensTheTemplate()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmRowEditTemplate = OpenSample(Of frmRowEditTemplate)(explorer, "RowEditTemplate", New List(Of String))
            Dim g As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Dim shown As New List(Of UltraGridRow)
            AddHandler g.BeforeRowEditTemplateDisplayed, Sub(s, e)
                                                             shown.Add(e.Template.Row)
                                                             e.Cancel = True
                                                         End Sub
            For Each item As UltraListViewItem In Field(Of UltraListView)(form, "lvUITypes").Items
                ' Only the RowSelector item is left checked, so the grid's UI type must become
                ' exactly RowSelector.
                item.CheckState = If(item.Text = "RowSelector", CheckState.Checked, CheckState.Unchecked)
            Next
            Assert.Equal(RowEditTemplateUIType.RowSelector, g.DisplayLayout.Override.RowEditTemplateUIType)
            Dim cell As Rectangle = g.Rows(2).Cells("LastName").GetUIElement(Nothing, Nothing).Rect
            ' Under RowSelector alone, a double click on a cell must not raise the template event.
            Mouse(g, "OnMouseDoubleClick", cell.X + 10, cell.Y + cell.Height \ 2)
            Assert.Empty(shown)
            ' ExitEditMode ends any edit the double click began before the row selector is
            ' pressed.
            g.PerformAction(UltraGridAction.ExitEditMode)
            ' The row selector's rectangle is taken from the grid's UI element tree for row 2.
            Dim selector As Rectangle = g.DisplayLayout.UIElement.GetDescendant(GetType(RowSelectorUIElement), g.Rows(2)).Rect
            Mouse(g, "OnMouseDown", selector.X + 4, selector.Y + selector.Height \ 2)
            ' The template must be requested exactly once, for row 2.
            Assert.Equal(New UltraGridRow() {g.Rows(2)}, shown.ToArray())
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
