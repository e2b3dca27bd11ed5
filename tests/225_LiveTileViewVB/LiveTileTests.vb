' Opens Form1 from the sample's output folder and takes a snapshot of the weather tile, the medium
' tile in the "Tile Samples" group. It then pumps messages for 3.6 seconds, takes a second
' snapshot and expects at least one pixel to differ. Snapshot draws the whole view into a bitmap
' and crops it to the tile's rectangle. The working directory is restored in Finally.
Imports System.IO
Imports Infragistics.Win.UltraWinLiveTileView
Imports LiveTileViewVB
Imports Xunit

' A live tile's frames turn after their interval (the weather tile's frames are 3 s each).
Public Class LiveTileTests

    <Fact>
    Public Sub WeatherTile_ShowsItsNextFrameAfterItsInterval()
        Dim previousDirectory As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "Samples", "bin", "225_LiveTileViewVB"))
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim view As UltraLiveTileView = form.UltraLiveTileView1
            Dim weather As TileBase = view.Groups("Tile Samples").Tiles("Tile Samples_Medium_6")
            Dim rect As Rectangle = view.UIElement.ChildElements.Cast(Of UIElements.TileUIElement)().Single(Function(e) e.Tile Is weather).Rect
            Dim first As Bitmap = Snapshot(view, rect)
            Dim watch = Stopwatch.StartNew()
            ' 3600 ms is the 3 s frame interval plus slack. DoEvents lets the frame change and the
            ' repaint run, and the short sleep keeps the loop from spinning.
            While watch.ElapsedMilliseconds < 3600
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While
            Dim second As Bitmap = Snapshot(view, rect)
            ' Compares the two snapshots pixel by pixel over the tile's width and height, and any
            ' single difference is enough to pass.
            Assert.Contains(True, Enumerable.Range(0, rect.Width).SelectMany(Function(x) Enumerable.Range(0, rect.Height).Select(Function(y) first.GetPixel(x, y) <> second.GetPixel(x, y))))
        Finally
            form.Close()
            Environment.CurrentDirectory = previousDirectory
        End Try
    End Sub

    Private Shared Function Snapshot(view As Control, rect As Rectangle) As Bitmap
        ' Using disposes the full-size bitmap, while Clone copies the tile's rectangle into a new
        ' bitmap that outlives it.
        Using whole As New Bitmap(view.Width, view.Height)
            view.DrawToBitmap(whole, New Rectangle(Point.Empty, view.Size))
            Return whole.Clone(rect, whole.PixelFormat)
        End Using
    End Function

End Class
