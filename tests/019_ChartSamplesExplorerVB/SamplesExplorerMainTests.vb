' Starts the explorer's main window and checks its catalogue tree, how selecting tree nodes opens
' sample forms as MDI children, and its File and Window menus. Each test shows a fresh
' SamplesExplorerMain with Show, which pumps messages so the main form's Load runs, and closes it
' in Finally. After selecting a node, several tests call Application.DoEvents so that the
' resulting activation, layout and z-order changes are processed before they are checked.
Imports ChartSamplesExplorerVB.Gallery
Imports ChartSamplesExplorerVB.Gallery.Statistical
Imports Infragistics.Win.UltraWinToolbars
Imports Xunit

Public Class SamplesExplorerMainTests

    <Fact>
    Public Sub Start_ListsTheCatalogueAndOpensTheDefaultGallery()
        Dim main As SamplesExplorerMain = Show(New SamplesExplorerMain())
        Try
            Dim nodes = Tree(main)
            Assert.Equal("UltraWinChart", nodes.Nodes(0).Text)
            ' A node's Tag holds the full type name of its sample form, namespace included.
            Assert.Equal("ChartSamplesExplorerVB.Gallery.Area.Area", nodes.GetNodeByKey("AreaChart").Tag)
            ' On start, the explorer opens the 2D chart gallery and selects its node.
            Dim gallery = Child(Of TwoDChartGallery)(main)
            Assert.NotNull(gallery)
            Assert.True(nodes.GetNodeByKey("2DChartGallery").Selected)
        Finally
            Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub SelectingASampleNode_ShowsItAsTheSelectedTab()
        Dim main As SamplesExplorerMain = Show(New SamplesExplorerMain())
        Try
            Tree(main).GetNodeByKey("RadarChart").Selected = True
            Application.DoEvents()
            Dim radar = Child(Of Radar)(main)
            ' The tab strip is found by its type name among the main form's direct controls, and
            ' Single requires exactly one such control.
            Dim strip = main.Controls.Cast(Of Control)().Single(Function(c) c.GetType().Name = "MdiTabGroupStrip")
            Assert.Same(radar, main.ActiveMdiChild)
            ' The sample is borderless, fills the strip's width and starts right under the strip,
            ' since its Top equals the strip's Height.
            Assert.Equal(FormBorderStyle.None, radar.FormBorderStyle)
            Assert.Equal(strip.Width, radar.Width)
            Assert.Equal(strip.Height, radar.Top)
        Finally
            Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub SelectingASampleNode_OpensTheSampleOnce()
        Dim main As SamplesExplorerMain = Show(New SamplesExplorerMain())
        Try
            Dim nodes = Tree(main)
            nodes.GetNodeByKey("RadarChart").Selected = True
            Dim radar = Child(Of Radar)(main)
            Assert.NotNull(radar)
            Assert.Same(main, radar.MdiParent)

            ' Selecting it again brings the open window forward (its tab selected) instead of opening a second one.
            nodes.GetNodeByKey("AreaChart").Selected = True
            Application.DoEvents()
            ' In a Controls collection, index 0 is the front of the z-order, so the MdiClient's
            ' first control is the window shown on top.
            Dim client = main.Controls.OfType(Of MdiClient)().Single()
            Assert.NotSame(radar, client.Controls(0))
            nodes.GetNodeByKey("RadarChart").Selected = True
            Application.DoEvents()
            ' Reselecting Radar leaves exactly one Radar child and puts that same window back in
            ' front.
            Assert.Equal(1, main.MdiChildren.OfType(Of Radar)().Count())
            Assert.Same(radar, main.ActiveMdiChild)
            Assert.Same(radar, client.Controls(0))
        Finally
            Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub SelectingANodeWithoutAForm_OpensNothing()
        Dim main As SamplesExplorerMain = Show(New SamplesExplorerMain())
        Try
            Dim before = main.MdiChildren.Length
            ' 3DCharts is a grouping node, and selecting it is expected to leave the number of
            ' children unchanged.
            Tree(main).GetNodeByKey("3DCharts").Selected = True
            Assert.Equal(before, main.MdiChildren.Length)
        Finally
            Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub FileExit_ClosesTheExplorer()
        Dim main As SamplesExplorerMain = Show(New SamplesExplorerMain())
        Try
            ' The menu strip sits inside the top toolbars dock area, not directly on the form.
            Dim menu = Find(Of UltraToolbarsDockArea)(main, "_Form1_Toolbars_Dock_Area_Top").Controls.OfType(Of MenuStrip)().Single()
            Dim file = DirectCast(menu.Items(0), ToolStripMenuItem)
            Assert.Equal("&File", file.Text)
            ' Opening the drop-down before reading its items includes any items added while it
            ' opens; it is hidden again before the click.
            file.ShowDropDown()
            Dim exitItem = file.DropDownItems.OfType(Of ToolStripMenuItem)().Single(Function(i) i.Text = "E&xit")
            file.HideDropDown()
            exitItem.PerformClick()
            ' Exit is expected to leave the main form disposed.
            Assert.True(main.IsDisposed)
        Finally
            ' Application.Exit posts a quit message; handling pending messages consumes it.
            Application.DoEvents()
            ' Close skips a form that is already disposed, so after Exit it does nothing here.
            Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub WindowMenu_ListsTheOpenSamples()
        Dim main As SamplesExplorerMain = Show(New SamplesExplorerMain())
        Try
            Dim menu = Find(Of UltraToolbarsDockArea)(main, "_Form1_Toolbars_Dock_Area_Top").Controls.OfType(Of MenuStrip)().Single()
            Dim window = DirectCast(menu.Items(1), ToolStripMenuItem)
            ' The items are read while the drop-down is open, where the list of open MDI windows
            ' appears; the default gallery's title is expected among them.
            window.ShowDropDown()
            Dim titles = window.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToList()
            window.HideDropDown()
            Assert.Contains("2D Chart Gallery", titles)
        Finally
            Close(main)
        End Try
    End Sub

End Class
