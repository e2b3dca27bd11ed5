Imports System.Collections.Generic
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' 357's Print Demo prints on its side where Portrait is unticked, starts a page at each top group, and the grid
' shows a group row's caption once.
Public Class PrintDemoGroupedTests

    ''' <summary>Opens the Print Demo with the flights grouped by SpacelineID (Group by rows ticked, the column in the group-by box).</summary>
    Private Shared Function GroupedDemo(ByVal explorer As frmMain) As frmPrintDemo
        Dim f As frmPrintDemo = OpenSample(Of frmPrintDemo)(explorer, "PrintDemo", New List(Of String))
        Field(Of UltraWinEditors.UltraCheckEditor)(f, "checkBoxGroupByRow").Checked = True
        Dim band As UltraGridBand = Field(Of UltraGrid)(f, "gridPrintDemo").DisplayLayout.Bands(0)
        band.SortedColumns.Add(band.Columns("SpacelineID"), False, True)
        Return f
    End Function

    <Fact>
    Public Sub LandscapePreviewWithAPagePerSpaceline()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim f As frmPrintDemo = GroupedDemo(explorer)
            Field(Of UltraWinEditors.UltraCheckEditor)(f, "checkBoxPageBreak").Checked = True
            Field(Of CheckBox)(f, "chkPortrait").Checked = False
            Dim dialog As Printing.UltraPrintPreviewDialog = Field(Of Printing.UltraPrintPreviewDialog)(f, "UltraPrintPreviewDialog1")
            Dim size As Size = Size.Empty
            Dim labels As String = Nothing
            Dim close As EventHandler = Nothing
            close = Sub(s, e)
                        If Not dialog.Visible Then Return
                        RemoveHandler Application.Idle, close
                        size = dialog.Controls.OfType(Of Panel)().Single().Controls.OfType(Of PictureBox)().Single().Image.Size
                        labels = String.Join(" ", dialog.Controls.OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.OfType(Of ToolStripLabel)()).Select(Function(l) l.Text))
                        dialog.Close()
                    End Sub
            AddHandler Application.Idle, close
            Field(Of Button)(f, "cmdPrintPreview").PerformClick()
            Assert.Contains("Page 1 of 3", labels)
            Assert.True(size.Width > size.Height, size.ToString())
        Finally
            explorer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub GroupRowIsFollowedByItsRowsHeaders()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim grid As UltraGrid = Field(Of UltraGrid)(GroupedDemo(explorer), "gridPrintDemo")
            grid.Refresh()
            Dim group As Rectangle = grid.DisplayLayout.UIElement.GetDescendant(GetType(GroupByRowUIElement), grid.Rows(0)).Rect
            ' Right under the group row its flights' column headers, no second caption line.
            Dim below As UIElement = grid.DisplayLayout.UIElement.ElementFromPoint(New Point(group.Left + 60, group.Bottom + 3))
            Assert.True(TypeOf below Is HeaderUIElement OrElse below.GetAncestor(GetType(HeaderUIElement)) IsNot Nothing, below.GetType().Name)
        Finally
            explorer.Dispose()
        End Try
    End Sub
End Class
