' Opens the grid form and checks the first row's first cell. It is drawn 42 pixels high, while the
' first column header stays under 30 pixels, so the taller row height does not carry over to the
' headers.
Imports GridUsingUltraEditors
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class HeaderHeightTests

    <Fact>
    Public Sub Rows42High_HeadersStayOneTextLine()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = DirectCast(form.Controls.Find("ultraGrid1", True)(0), UltraGrid)
            Assert.Equal(42, grid.Rows(0).Cells(0).GetUIElement(Nothing, Nothing).Rect.Height)
            Assert.True(grid.DisplayLayout.Bands(0).Columns(0).Header.GetUIElement().Rect.Height < 30)
        Finally
            form.Close()
        End Try
    End Sub
End Class
