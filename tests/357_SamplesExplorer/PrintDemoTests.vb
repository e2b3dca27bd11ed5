Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' 357's Print Preview prints its page header's look and picture, its rows' previews, and fits the width to the pages asked for.
Public Class PrintDemoTests

    <Fact>
    Public Sub PrintDemoPrintsTheHeaderImageThePreviewsAndTwoPagesAcross()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim f As frmPrintDemo = OpenSample(Of frmPrintDemo)(explorer, "PrintDemo", New List(Of String))
            Dim grid As UltraGrid = Field(Of UltraGrid)(f, "gridPrintDemo")
            ' The user types a first flight's arrival before its departure (the row gets its warning preview, white on red) and asks for two pages across.
            Dim row As UltraGridRow = grid.Rows(0)
            row.Cells("ArrivalDate").Value = CDate(row.Cells("DepartureDate").Value).AddDays(-1)
            Invoke(f, "gridPrintDemo_InitializeRow", grid, New InitializeRowEventArgs(row, True))
            Assert.False(String.IsNullOrEmpty(row.Description))
            Field(Of TextBox)(f, "txtFitWidthToPages").Text = "2"
            Dim dialog As Infragistics.Win.Printing.UltraPrintPreviewDialog = Field(Of Infragistics.Win.Printing.UltraPrintPreviewDialog)(f, "UltraPrintPreviewDialog1")
            Dim shown As Bitmap = Nothing
            Dim labels As String = Nothing
            Dim close As EventHandler = Nothing
            close = Sub(s, e)
                        If Not dialog.Visible Then Return
                        RemoveHandler Application.Idle, close
                        shown = New Bitmap(dialog.Controls.OfType(Of Panel)().Single().Controls.OfType(Of PictureBox)().Single().Image)
                        labels = String.Join(" ", dialog.Controls.OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.OfType(Of ToolStripLabel)()).Select(Function(l) l.Text))
                        dialog.Close()
                    End Sub
            AddHandler Application.Idle, close
            Field(Of Button)(f, "cmdPrintPreview").PerformClick()
            ' All the rows fit on a page's height: each of the two pages across shows its part of the columns.
            Assert.Contains("Page 1 of 2", labels)
            Using page As Bitmap = shown
                ' The preview's pages are a pixel a hundredth of an inch, with one-inch margins.
                Dim margin As Integer = 100
                ' The header's picture fills its 40 high band across the page (the sample sets no back colour: white without it).
                Dim headerY As Integer = margin + 10
                Dim xs As IEnumerable(Of Integer) = Enumerable.Range(margin, page.Width - 2 * margin)
                Assert.True(xs.Count(Function(x) page.GetPixel(x, headerY).GetBrightness() < 0.9) > xs.Count() * 3 \ 4)
                ' The warning preview's red back.
                Dim red As Integer = 0
                For y As Integer = 0 To page.Height - 1 Step 2
                    For Each x As Integer In xs
                        Dim c As Color = page.GetPixel(x, y)
                        If c.R > 200 AndAlso c.G < 60 AndAlso c.B < 60 Then red += 1
                    Next
                Next
                Assert.True(red > 100, red & " red pixels")
            End Using
        Finally
            explorer.Dispose()
        End Try
    End Sub
End Class
