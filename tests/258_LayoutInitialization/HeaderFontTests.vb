' Measures boldness by pixels. The grid is drawn into one bitmap, and the caption is drawn in the
' grid's regular font into a second bitmap of the header's size. Ink then counts the dark pixels
' in each. A second test checks that rebinding after a scroll shows the first row directly under
' the headers.
Imports System.Drawing
Imports System.Windows.Forms
Imports Layout_Initialization
Imports Xunit

Public Class HeaderFontTests

    ' Dark pixels in the rectangle of the picture.
    Private Shared Function Ink(ByVal picture As Bitmap, ByVal r As Rectangle) As Integer
        Dim count As Integer = 0
        For x As Integer = r.Left To r.Right - 1
            For y As Integer = r.Top To r.Bottom - 1
                ' Brightness below 0.4 counts as ink, and the same threshold is used for both
                ' bitmaps.
                If picture.GetPixel(x, y).GetBrightness() < 0.4F Then count += 1
            Next
        Next
        Return count
    End Function

    ' The orders layout makes the child band's headers bold through their appearance's font data.
    <Fact>
    Public Sub OrdersButton_DrawsTheChildHeadersBold()
        Dim form As New Form1()
        Try
            form.Show()
            form.Button2.PerformClick()
            ' Expanding the first customer shows the child band's headers, so the header has a UI
            ' element to measure.
            form.UltraGrid1.Rows(0).Expanded = True
            Dim header As Rectangle = form.UltraGrid1.DisplayLayout.Bands(1).Columns("OrderDate").Header.GetUIElement().Rect
            Using shown As New Bitmap(form.UltraGrid1.Width, form.UltraGrid1.Height), plain As New Bitmap(header.Width, header.Height)
                form.UltraGrid1.DrawToBitmap(shown, New Rectangle(Point.Empty, shown.Size))
                Using g As Graphics = Graphics.FromImage(plain)
                    g.Clear(Color.White)
                    ' Drawn with 3 pixels of padding on each side and centred vertically, roughly
                    ' where the header places its caption.
                    TextRenderer.DrawText(g, "Ordered", form.UltraGrid1.Font, New Rectangle(3, 0, header.Width - 6, header.Height), Color.Black, TextFormatFlags.VerticalCenter)
                End Using
                ' Shrinking by 2 pixels on each side leaves out the header's border lines, and the
                ' plain bitmap is sampled at the same offset and size.
                Dim inside As Rectangle = Rectangle.Inflate(header, -2, -2)
                ' Bold must have more than six fifths of the plain ink, using integer division;
                ' for example, 500 plain pixels needs more than 600.
                Assert.True(Ink(shown, inside) > Ink(plain, New Rectangle(2, 2, inside.Width, inside.Height)) * 6 \ 5)
            End Using
        Finally
            form.Close()
        End Try
    End Sub

    ' The customers bound after the orders were scrolled to their end show from their first row, under the headers.
    <Fact>
    Public Sub CustomersButton_AfterScrolledOrders_ShowsTheFirstRowUnderTheHeaders()
        Dim form As New Form1()
        Try
            form.Show()
            form.Button2.PerformClick()
            form.UltraGrid1.Rows(0).Expanded = True
            ' Activating the last row scrolls the grid to its end.
            form.UltraGrid1.ActiveRow = form.UltraGrid1.Rows(form.UltraGrid1.Rows.Count - 1)
            form.Button1.PerformClick()
            Dim header As Rectangle = form.UltraGrid1.DisplayLayout.Bands(0).Columns("City").Header.GetUIElement().Rect
            Assert.Equal(header.Bottom, form.UltraGrid1.Rows(0).Cells("City").GetUIElement(Nothing, Nothing).Rect.Top)
        Finally
            form.Close()
        End Try
    End Sub

End Class
