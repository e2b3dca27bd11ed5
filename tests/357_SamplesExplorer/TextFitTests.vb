' Opens two samples and checks that their texts fit. The Million Rows title button must end within
' 16 pixels of the form's right client edge. Each Description cell in the display-area grid must
' be at least as wide as its text measured in the grid's font.
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' The Million Rows title bar and the Summaries display-area descriptions fit the sample area.
Public Class TextFitTests

    <Fact>
    Public Sub MillionRows_TitleBarFitsTheSampleArea()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim sample As frmUltraDataSource1 = OpenSample(Of frmUltraDataSource1)(explorer, "UltraDataSource1", New List(Of String))
            Assert.True(sample.ClientSize.Width < 900)
            Dim title As Button = Field(Of Button)(sample, "btnTitle")
            Assert.InRange(title.Right, sample.ClientSize.Width - 16, sample.ClientSize.Width)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Summaries_DisplayAreaDescriptionsShowWhole()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim sample As frmSummaries52 = OpenSample(Of frmSummaries52)(explorer, "Summaries52", New List(Of String))
            Dim grid As UltraGrid = Field(Of UltraGrid)(sample, "ultraGridSummaryDisplayArea")
            ' Refresh lays out the grid, so each cell's UI element and its rectangle exist before
            ' GetUIElement is read below.
            grid.Refresh()
            For Each row As UltraGridRow In grid.Rows
                Dim text As String = CStr(row.Cells("Description").Value)
                ' Passing the text as the message names the description that does not fit.
                Assert.True(TextRenderer.MeasureText(text, grid.Font).Width <= row.Cells("Description").GetUIElement(Nothing, Nothing).Rect.Width, text)
            Next
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
