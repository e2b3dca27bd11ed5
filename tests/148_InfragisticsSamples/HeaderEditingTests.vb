Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

' The headers the sample lets the user edit open an edit box under the user's own clicks.
Public Class HeaderEditingTests

    Private Shared Sub Press(grid As UltraGrid, point As Point)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, point.X, point.Y, 0)})
    End Sub

    ' A click makes the Cost header active; a second click on it opens its edit box, and Enter keeps the typed caption.
    <Fact>
    Public Sub ClickOnTheActiveColumnHeader_EditsItsCaption()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim grid = DirectCast(form.Controls.Find("ultraGrid1", True).Single(), UltraGrid)
            Dim cost = grid.DisplayLayout.Bands(0).Columns("Cost").Header
            Dim r = cost.GetUIElement().Rect
            Dim inside As New Point(r.X + 5, r.Y + r.Height \ 2)
            Press(grid, inside)
            Assert.Empty(grid.Controls.OfType(Of TextBox)())
            Press(grid, inside)
            Dim box = grid.Controls.OfType(Of TextBox)().Single()
            Assert.Equal("Cost", box.Text)
            box.Text = "Price"
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, New Object() {New KeyEventArgs(Keys.Enter)})
            Assert.Equal("Price", cost.Caption)
            Assert.Empty(grid.Controls.OfType(Of TextBox)())
        Finally
            form.Close()
        End Try
    End Sub

End Class
