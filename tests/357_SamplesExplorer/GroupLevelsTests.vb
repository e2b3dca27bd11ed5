Imports System.Drawing
Imports System.Linq
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' Rotated Headers' flights band shows its two groups, Group 1 on two levels.
Public Class GroupLevelsTests

    <Fact>
    Public Sub GroupOnePutsItsFirstColumnAboveTheNextTwo()
        Dim f As New frmRotatedHeaders()
        Try
            f.Show()
            Dim grid As UltraGrid = Field(Of UltraGrid)(f, "ultraGrid1")
            grid.Rows(0).Expanded = True
            grid.Refresh()
            Dim flights As UltraGridBand = grid.DisplayLayout.Bands(1)
            Dim flight As UltraGridRow = grid.Rows(0).ChildBands(0).Rows(0)
            Dim header As Func(Of Integer, Rectangle) = Function(i) flights.Columns(i).Header.GetUIElement().Rect
            Dim cell As Func(Of Integer, Rectangle) = Function(i) flight.Cells(i).GetUIElement(Nothing, Nothing).Rect
            For Each bounds As Func(Of Integer, Rectangle) In {header, cell}
                ' Column 0 on the upper level, over columns 1 and 2 side by side on the lower one.
                Assert.Equal(bounds(0).Bottom, bounds(1).Top)
                Assert.Equal(bounds(1).Top, bounds(2).Top)
                Assert.Equal(bounds(0).Left, bounds(1).Left)
                Assert.Equal(bounds(1).Right, bounds(2).Left)
                Assert.Equal(bounds(0).Right, bounds(2).Right)
                ' Group 2's columns on the upper level, right of Group 1.
                Assert.Equal(bounds(0).Top, bounds(3).Top)
                Assert.Equal(bounds(0).Right, bounds(3).Left)
            Next
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
