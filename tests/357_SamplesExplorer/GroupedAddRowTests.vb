Imports System.Collections
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' frmMergedCells grouped by Country: Belgium, then Chile, typed into the add row each give a row in its group (no blank group
' while it is typed), and the add row is empty again after each.
Public Class GroupedAddRowTests

    <Fact>
    Public Sub MergedCells_Grouped_TwoRowsAddedThroughTheAddRow_GoToTheirGroups()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmMergedCells = OpenSample(Of frmMergedCells)(explorer, "MergedCells", New List(Of String))
            Dim grid As UltraGrid = form.UltraGrid1
            grid.DisplayLayout.Bands(0).SortedColumns.Add("Country", False, True)
            Dim belgium As Integer = Items(grid, "Belgium")
            Dim groups As Integer = grid.Rows.Count
            TypeInto(grid, grid.Rows.TemplateAddRow.Cells("Country"), "Belgium")
            Assert.Equal(groups, grid.Rows.Count)
            TypeInto(grid, grid.ActiveRow.Cells("City"), "Brussels")
            TypeInto(grid, grid.ActiveRow.Cells("CompanyName"), "Nord Co")
            ClickBrazil(grid)
            Assert.Equal(belgium + 1, Items(grid, "Belgium"))
            Assert.Equal(groups, grid.Rows.Count)
            Assert.Contains(grid.Rows.TemplateAddRow, Lines(grid))
            TypeInto(grid, grid.Rows.TemplateAddRow.Cells("Country"), "Chile")
            TypeInto(grid, grid.ActiveRow.Cells("City"), "Lima")
            ClickBrazil(grid)
            Assert.Equal(belgium + 1, Items(grid, "Belgium"))
            Assert.Equal(1, Items(grid, "Chile"))
            Assert.Equal(groups + 1, grid.Rows.Count)
            Assert.Contains(grid.Rows.TemplateAddRow, Lines(grid))
            Assert.Equal("", grid.Rows.TemplateAddRow.Cells("Country").Text)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ''' <summary>The lines the grid shows (the add row among them).</summary>
    Private Shared Function Lines(ByVal grid As UltraGrid) As List(Of Object)
        Return DirectCast(GetType(UltraGrid).GetMethod("GetLines", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, Nothing), IEnumerable).Cast(Of Object)().ToList()
    End Function

    ''' <summary>The rows of the country's group (0 where there is none).</summary>
    Private Shared Function Items(ByVal grid As UltraGrid, ByVal country As String) As Integer
        Dim group As UltraGridGroupByRow = grid.Rows.OfType(Of UltraGridGroupByRow)().FirstOrDefault(Function(r) r.Description.StartsWith("Country : " & country & " ("))
        Return If(group Is Nothing, 0, group.ChildBands(0).Rows.Count)
    End Function

    ''' <summary>Clicks the cell where the grid shows it, types the text in its edit box and presses Enter.</summary>
    Private Shared Sub TypeInto(ByVal grid As UltraGrid, ByVal cell As UltraGridCell, ByVal text As String)
        grid.Refresh()
        Dim r As Rectangle = cell.GetUIElement(Nothing, Nothing).Rect
        Invoke(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + r.Height \ 2, 0))
        Invoke(grid, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + r.Height \ 2, 0))
        Dim box As TextBox = grid.Controls.OfType(Of TextBox)().Single()
        box.Text = text
        Invoke(grid, "OnEditControlKeyDown", box, New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>Expands the Brazil group and clicks its first row's City cell.</summary>
    Private Shared Sub ClickBrazil(ByVal grid As UltraGrid)
        Dim brazil As UltraGridRow = grid.Rows.Cast(Of UltraGridRow)().First(Function(r) r.Description.StartsWith("Country : Brazil ("))
        brazil.Expanded = True
        grid.Refresh()
        Dim rect As Rectangle = brazil.ChildBands(0).Rows(0).Cells("City").GetUIElement(Nothing, Nothing).Rect
        Invoke(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, rect.X + 5, rect.Y + rect.Height \ 2, 0))
        Invoke(grid, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, rect.X + 5, rect.Y + rect.Height \ 2, 0))
    End Sub

End Class
