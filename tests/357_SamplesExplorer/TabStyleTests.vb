Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinTabControl
Imports SamplesExplorer
Imports Xunit

' frm52MiscFeatures' tab control has the style its designer names by number (5): its tabs show and take clicks.
Public Class TabStyleTests

    ' A click on the second caption of the tab row opens that feature's panel.
    <Fact>
    Public Sub MiscFeatures52_ACaptionClickOpensItsFeaturePanel()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm52MiscFeatures = OpenSample(Of frm52MiscFeatures)(explorer, "MiscFeatures52", New List(Of String))
            Dim tabs As UltraTabControl = Field(Of UltraTabControl)(form, "tabControl")
            ' The row is sized to fit (SingleRowSizeToFit): the first press past the first tab lands on the second.
            Dim x As Integer = 0
            While tabs.SelectedTab Is tabs.Tabs(0) AndAlso x < tabs.Width
                x += 4
                GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tabs, New Object() {New MouseEventArgs(MouseButtons.Left, 1, x, 10, 0)})
            End While
            Assert.Equal("hideTheCaption", tabs.SelectedTab.Key)
            Assert.Same(Field(Of Control)(form, "pnlHideTheCaption"), Field(Of Infragistics.Win.Misc.UltraExpandableGroupBox)(form, "grpBoxControlPanel").Panel.Controls(0))
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
