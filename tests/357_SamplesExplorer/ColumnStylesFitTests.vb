Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' frmColumnStyles: "Fit columns to grid" saves the layout into the same stream each time it is ticked; unticking loads one layout back.
Public Class ColumnStylesFitTests

    <Fact>
    Public Sub FitColumnsToGrid_TickedAndUntickedThreeTimes_RestoresTheWidths()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnStyles = OpenSample(Of frmColumnStyles)(explorer, "ColumnStyles", New List(Of String))
            Dim column As UltraGridColumn = Field(Of UltraGrid)(form, "UltraGrid1").DisplayLayout.Bands(0).Columns(0)
            Dim fit As CheckBox = Field(Of CheckBox)(form, "chkAutoFillToColumn")
            column.Width = 123
            For i As Integer = 1 To 3
                fit.Checked = True
                fit.Checked = False
                Assert.Equal(123, column.Width)
            Next
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
