Imports System.Reflection
Imports DataGridView_Editor_Columns_VB
Imports Xunit

Public Class ProgressOptionSetTests

    ' A progress-bar cell is drawn as a bar filled to its value; a click on an option-set cell's option gives the cell that item's value, with no text box.
    <Fact>
    Public Sub ProgressCell_DrawsABar_AndAClickOnAnOption_SetsItsValue()
        Dim form As New Form1()
        Try
            form.Show()
            Dim grid = DirectCast(form.Controls.Find("dataGridView1", True).Single(), DataGridView)
            Dim progress = grid.Rows(0).Cells("UltraProgressBarEditorColumn")
            progress.Value = 50
            ' Both columns moved to the left, in view.
            grid.Columns("UltraProgressBarEditorColumn").DisplayIndex = 0
            grid.Columns("UltraOptionSetEditorColumn").DisplayIndex = 1
            Application.DoEvents()
            Dim r = grid.GetCellDisplayRectangle(progress.ColumnIndex, 0, False)
            Using shot As New Bitmap(grid.Width, grid.Height)
                grid.DrawToBitmap(shot, New Rectangle(Point.Empty, grid.Size))
                Dim filled = Enumerable.Range(r.X, r.Width).Count(Function(x) shot.GetPixel(x, r.Y + 4).ToArgb() = SystemColors.Highlight.ToArgb())
                Assert.InRange(filled, r.Width * 4 \ 10, r.Width * 6 \ 10)
            End Using

            Dim options = grid.Rows(0).Cells("UltraOptionSetEditorColumn")
            options.Value = 0
            Dim o = grid.GetCellDisplayRectangle(options.ColumnIndex, 0, False)
            ' The third of three options (C, value 2) sits in the cell's last third.
            Dim press = New MouseEventArgs(MouseButtons.Left, 1, o.Right - o.Width \ 6, o.Y + o.Height \ 2, 0)
            For Each name In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
                GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {press})
            Next
            Assert.Equal(2, options.Value)
            Assert.Null(grid.EditingControl)
        Finally
            form.Close()
        End Try
    End Sub

End Class
