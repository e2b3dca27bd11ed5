Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' A hidden column dragged out of the form's column chooser list and dropped on the grid shows,
' and the item level with the release point (CustomerID) is left as it was.
Public Class ChooserDragOutTests

    <Fact>
    Public Sub ColumnChooser_ItemDroppedOnGridShowsItsColumnOnly()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnChooser = OpenSample(Of frmColumnChooser)(explorer, "ColumnChooser", New List(Of String))
            Dim list As CheckedListBox = Field(Of UltraGridColumnChooser)(form, "ultraGridColumnChooser1").Controls.OfType(Of CheckedListBox)().Single()
            Dim columns As ColumnsCollection = form.UltraGrid1.DisplayLayout.Bands(0).Columns
            list.SetItemChecked(list.Items.IndexOf("ContactName"), False)
            Dim item As Rectangle = list.GetItemRectangle(list.Items.IndexOf("ContactName"))
            Dim grid As Rectangle = form.UltraGrid1.RectangleToScreen(form.UltraGrid1.ClientRectangle)
            ' Released over the grid, level with the list's first item.
            Dim release As New Point(list.PointToClient(New Point(grid.X + grid.Width \ 2, 0)).X, list.GetItemRectangle(0).Y + 2)
            Invoke(list, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, item.X + 20, item.Y + 2, 0))
            Invoke(list, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, release.X, release.Y, 0))
            Invoke(list, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, release.X, release.Y, 0))
            ColumnChooserSyncTests.WaitUntilChecked(list, "ContactName", True)
            Assert.False(columns("ContactName").Hidden)
            Assert.False(columns("CustomerID").Hidden)
            Assert.True(list.GetItemChecked(0))
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
