' Opens each listed sample in one explorer and requires its client width to be under 900. It then
' walks its controls recursively and collects "key: name" for each visible control that sticks out
' of a non-scrolling parent. Failures are gathered in one list and asserted once, so a single run
' names every offender.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports SamplesExplorer
Imports Xunit

' The samples that ran past the explorer's sample area: every control, on every tab, lies inside its container.
Public Class LayoutFitTests

    <Fact>
    Public Sub ListedSamplesControlsLieInsideTheSampleArea()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim cut As New List(Of String)
            For Each key As String In {"MiscFeatures51", "MiscFeatures53", "ColumnStyles", "Sort", "FilterRow", "ExcelExport", "RotatedText", "SpecialEffects", "ColumnChooser", "Summaries52", "Filters"}
                Dim sample As Form = OpenSample(Of Form)(explorer, key, New List(Of String))
                Assert.True(sample.ClientSize.Width < 900, key)
                ' The control panel is expanded so that its contents are visible and get checked.
                If TypeOf sample Is frm53MiscFeatures Then Field(Of UltraExpandableGroupBox)(sample, "grpBoxControlPanel").Expanded = True
                CheckInside(sample, key, cut)
            Next
            Assert.Empty(cut)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' Lists each shown control that reaches past its container's client area (a scrolling container lets all be reached).
    Private Shared Sub CheckInside(ByVal container As Control, ByVal key As String, ByVal cut As List(Of String))
        Dim tabs As UltraTabControl = TryCast(container, UltraTabControl)
        If tabs IsNot Nothing Then
            For Each tab As UltraTab In tabs.Tabs
                ' Each tab is selected and messages are pumped so its page's controls are visible
                ' and laid out before the check. The Return then skips the tab control's own
                ' children.
                tabs.SelectedTab = tab
                Application.DoEvents()
                CheckInside(tab.TabPage, key, cut)
            Next
            Return
        End If
        ' An AutoScroll container can scroll to any child, so its children are not bounds-checked.
        Dim scrolls As Boolean = TypeOf container Is ScrollableControl AndAlso DirectCast(container, ScrollableControl).AutoScroll
        For Each c As Control In container.Controls
            If Not c.Visible Then Continue For
            ' Bounds are in the parent's coordinates, as is ClientRectangle. With a client area
            ' 400 wide, a control at X=350 and width 60 ends at 410 and is listed.
            If Not scrolls AndAlso Not container.ClientRectangle.Contains(c.Bounds) Then cut.Add(key & ": " & c.Name)
            ' Grids, property grids and up-down controls are not descended into; only their own
            ' bounds count.
            If Not (TypeOf c Is UltraGrid OrElse TypeOf c Is PropertyGrid OrElse TypeOf c Is UpDownBase) Then CheckInside(c, key, cut)
        Next
    End Sub
End Class
