' Checks that frm52MiscFeatures puts the firstContact column's input mask back when the tabs
' change. Selecting the group-by tab gives the column a full date-and-time mask. Moving on to the
' expansion-options tab must then bring back the mask the column had when the sample opened.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports SamplesExplorer
Imports Xunit

' frm52MiscFeatures: each tab starts from a copy of the saved layout, masks included.
Public Class MiscFeaturesMaskTests

    <Fact>
    Public Sub ExpansionOptionsAfterGroupBy_DropsTheGroupByTabsMask()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm52MiscFeatures = OpenSample(Of frm52MiscFeatures)(explorer, "MiscFeatures52", New List(Of String))
            Dim column As UltraGridColumn = Field(Of UltraGrid)(form, "grid").DisplayLayout.Bands(0).Columns("firstContact")
            Dim tabs As UltraTabControl = Field(Of UltraTabControl)(form, "tabControl")
            ' This value is captured before any tab switch, and it is the one the later tab must
            ' restore.
            Dim mask As String = column.MaskInput
            tabs.SelectedTab = tabs.Tabs("groupByBreakBehavior")
            Assert.Equal("mm/dd/yyyy hh:mm:ss tt", column.MaskInput)
            tabs.SelectedTab = tabs.Tabs("expansionOptions")
            Assert.Equal(mask, column.MaskInput)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
