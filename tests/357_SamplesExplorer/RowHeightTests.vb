Imports System.Collections.Generic
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' Column Styles makes row 0 a quarter taller in code (Rows(0).Height); under the default row sizing all rows of the band are
' drawn so, and a row's Height reads its shown height.
Public Class RowHeightTests

    <Fact>
    Public Sub ColumnStyles_OpensWithItsRowsAQuarterTaller()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnStyles = OpenSample(Of frmColumnStyles)(explorer, "ColumnStyles", New List(Of String))
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "UltraGrid1")
            ' A standard row is a line of the grid's font high.
            Dim taller As Integer = CInt((grid.Font.Height + 6) * 1.25)
            For Each index As Integer In {0, 1, 3}
                Assert.Equal(taller, RowBounds(grid, grid.Rows(index)).Height)
                Assert.Equal(taller, grid.Rows(index).Height)
            Next
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
