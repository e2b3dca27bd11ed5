Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' frmXSD: a customer typed into the add row without its LastName (a column that allows no nulls) and committed by clicking
' another row gives the grid's Data Error and stays in the add row; with LastName filled in, the next commit adds it.
Public Class RefusedNewRowTests

    <Fact>
    Public Sub Xsd_NewRowWithoutLastName_IsRefusedAsDataError_AndAddedOnceFilledIn()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmXSD = OpenSample(Of frmXSD)(explorer, "XSD", New List(Of String))
            Dim grid As UltraGrid = form.ultraGrid1
            Dim customers As DataTable = DirectCast(grid.DataSource, DataSet).Tables("Customers")
            TypeInto(grid, grid.Rows.TemplateAddRow.Cells("CustID"), "4")
            TypeInto(grid, grid.ActiveRow.Cells("Title"), "Mr.")
            TypeInto(grid, grid.ActiveRow.Cells("FirstName"), "Ann")
            Dim shown As List(Of String) = CloseDialogsWhile(Sub() Click(grid, grid.Rows(1).Cells("FirstName")))
            Assert.Contains(shown, Function(t) t.StartsWith("Data Error"))
            Assert.Equal(3, customers.Rows.Count)
            Dim typed As UltraGridRow = Lines(grid).OfType(Of UltraGridRow)().Single(Function(r) r.Cells("FirstName").Text = "Ann")
            TypeInto(grid, typed.Cells("LastName"), "Lee")
            Assert.Empty(CloseDialogsWhile(Sub() Click(grid, grid.Rows(1).Cells("FirstName"))))
            Assert.Equal(4, customers.Rows.Count)
            Assert.Equal("Lee", customers.Rows(3)("LastName"))
            Assert.Contains(grid.Rows.TemplateAddRow, Lines(grid))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ''' <summary>The lines the grid shows (the add row among them).</summary>
    Private Shared Function Lines(ByVal grid As UltraGrid) As List(Of Object)
        Return DirectCast(GetType(UltraGrid).GetMethod("GetLines", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, Nothing), IEnumerable).Cast(Of Object)().ToList()
    End Function

    ''' <summary>Clicks the cell where the grid shows it.</summary>
    Private Shared Sub Click(ByVal grid As UltraGrid, ByVal cell As UltraGridCell)
        grid.Refresh()
        Dim r As Rectangle = cell.GetUIElement(Nothing, Nothing).Rect
        Invoke(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + r.Height \ 2, 0))
        Invoke(grid, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + r.Height \ 2, 0))
    End Sub

    ''' <summary>Clicks the cell, types the text in its edit box and presses Enter.</summary>
    Private Shared Sub TypeInto(ByVal grid As UltraGrid, ByVal cell As UltraGridCell, ByVal text As String)
        Click(grid, cell)
        Dim box As TextBox = grid.Controls.OfType(Of TextBox)().Single()
        box.Text = text
        Invoke(grid, "OnEditControlKeyDown", box, New KeyEventArgs(Keys.Enter))
    End Sub

End Class
