' Checks that the Layouts sample's Reset, after a Swap, brings back the on-screen widths of the
' FirstName and LastName cells in the first row of both grids. The widths are measured before the
' Swap and again after the Reset.
Imports System.Collections.Generic
Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' Saving and Loading Layouts' Reset brings the columns back at the widths first shown.
Public Class LayoutWidthsTests

    <Fact>
    Public Sub LayoutsResetShowsTheColumnsAtTheirFirstWidths()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim f As frmLayouts = OpenSample(Of frmLayouts)(explorer, "Layouts", New List(Of String))
            Dim grids As UltraGrid() = {Field(Of UltraGrid)(f, "gridOne"), Field(Of UltraGrid)(f, "gridTwo")}
            ' Each call re-measures the live UI elements and returns four widths: row 0's
            ' FirstName and LastName in gridOne, then the same in gridTwo. List equality compares
            ' them position by position.
            Dim widths As Func(Of List(Of Integer)) = Function() grids.SelectMany(Function(g) {"FirstName", "LastName"}.Select(Function(k) g.Rows(0).Cells(k).GetUIElement(Nothing, Nothing).Rect.Width)).ToList()
            Application.DoEvents()
            Dim first As List(Of Integer) = widths()
            Field(Of Button)(f, "cmdSwap").PerformClick()
            Field(Of Button)(f, "cmdReset").PerformClick()
            Application.DoEvents()
            Assert.Equal(first, widths())
        Finally
            explorer.Dispose()
        End Try
    End Sub
End Class
