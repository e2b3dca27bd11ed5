/*
 * Drives the chart samples explorer, an MDI parent form, through the Ui helpers. Tests select
 * nodes in the catalogue tree or raise events on gallery tiles and captions, and then check which
 * gallery MDI children exist and which one is active. Each test closes and disposes its forms in
 * finally, so that a failure doesn't leave windows behind for later tests. Gallery forms are also
 * shown on their own to check hover highlighting, and Config.ActivateSampleNode is checked with an
 * id it doesn't know.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using ChartSamplesExplorerCS.Gallery;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinToolbars;
using Xunit;
using static ChartSamplesExplorerCS.Tests.Ui;

namespace ChartSamplesExplorerCS.Tests
{
    public class ExplorerTests
    {
        [Fact]
        public void Start_ListsTheCatalogueAndOpensTheDefaultGallery()
        {
            SamplesExplorerMain main = Show(new SamplesExplorerMain());
            try
            {
                var tree = Tree(main);
                Assert.Equal("UltraWinChart", tree.Nodes[0].Text);
                // A node's Tag holds the full type name of the gallery form that the node opens.
                Assert.Equal("ChartSamplesExplorerCS.Gallery.TreeMapGallery", tree.GetNodeByKey("TreeMapGallery").Tag);
                // At start-up, the default gallery is already open as an MDI child.
                Assert.NotNull(Child<TwoDChartGallery>(main));
            }
            finally
            {
                Close(main);
            }
        }

        [Fact]
        public void SelectingANode_OpensItsGalleryOnce()
        {
            SamplesExplorerMain main = Show(new SamplesExplorerMain());
            try
            {
                var tree = Tree(main);
                tree.GetNodeByKey("TreeMapGallery").Selected = true;
                tree.GetNodeByKey("2DGanttGallery").Selected = true;
                // Selecting Tree Map again after another node reuses the existing child. Single
                // fails if a second one was opened.
                tree.GetNodeByKey("TreeMapGallery").Selected = true;
                Assert.Single(main.MdiChildren.OfType<TreeMapGallery>());
                Assert.NotNull(Child<TwoDGanttGallery>(main));
            }
            finally
            {
                Close(main);
            }
        }

        [Fact]
        public void TheCatalogueShows_AndTheSampleANodeOpensIsTheSelectedTab()
        {
            SamplesExplorerMain main = Show(new SamplesExplorerMain());
            try
            {
                var tree = Tree(main);
                Assert.True(tree.Visible);
                tree.GetNodeByKey("2DGanttGallery").Selected = true;
                Application.DoEvents();
                TwoDGanttGallery gantt = Child<TwoDGanttGallery>(main);
                // The tab strip is found by its type name, since the control is found only by
                // name, not referenced as a type.
                Control strip = main.Controls.Cast<Control>().Single(c => c.GetType().Name == "MdiTabGroupStrip");
                Assert.Same(gantt, main.ActiveMdiChild);
                Assert.Equal(FormBorderStyle.None, gantt.FormBorderStyle);
                Assert.Equal(strip.Width, gantt.Width);
                // The active gallery is borderless, as wide as the tab strip, and starts where the
                // strip ends, so it fills the area under the tabs.
                Assert.Equal(strip.Height, gantt.Top);
            }
            finally
            {
                Close(main);
            }
        }

        [Fact]
        public void FileExit_ClosesTheExplorer()
        {
            SamplesExplorerMain main = Show(new SamplesExplorerMain());
            try
            {
                MenuStrip menu = AllControls(main).OfType<UltraToolbarsDockArea>().Single().Controls.OfType<MenuStrip>().Single();
                ToolStripMenuItem file = (ToolStripMenuItem)menu.Items[0];
                // The File menu is opened, as a user would open it, before the Exit item is looked
                // up. It is hidden again before the click, so no drop-down is left open.
                file.ShowDropDown();
                ToolStripMenuItem exit = file.DropDownItems.OfType<ToolStripMenuItem>().Single(i => i.Text == "E&xit");
                file.HideDropDown();
                exit.PerformClick();
                // Exit closes and disposes the explorer itself.
                Assert.True(main.IsDisposed);
            }
            finally
            {
                // Application.Exit posts a quit message; handling pending messages consumes it.
                Application.DoEvents();
                // Ui.Close skips a disposed form, so this is harmless after a successful Exit.
                Close(main);
            }
        }

        /// <summary>
        /// Each gallery type is paired with the name of a caption label. The label's parent holds
        /// exactly one picture box, which is that tile's image.
        /// </summary>
        [Theory]
        [InlineData(typeof(TreeMapGallery), "label2")]
        [InlineData(typeof(TwoDBarColumnGallery), "label10")]
        [InlineData(typeof(TwoDBubbleScatterGallery), "label10")]
        [InlineData(typeof(TwoDChartGallery), "label2")]
        [InlineData(typeof(TwoDFinancialGallery), "label10")]
        [InlineData(typeof(TwoDFunnelPyramidGallery), "label1")]
        [InlineData(typeof(TwoDGanttGallery), "label10")]
        [InlineData(typeof(TwoDHeatmapGallery), "label10")]
        [InlineData(typeof(TwoDPieDoughnutGallery), "label10")]
        [InlineData(typeof(TwoDScientificGallery), "label10")]
        [InlineData(typeof(TwoDStatisticalGallery), "label10")]
        public void PointingAtATile_HighlightsIt(Type galleryType, string captionName)
        {
            // The gallery is created through its parameterless constructor and shown on its own,
            // not as an MDI child.
            Form gallery = Show((Form)Activator.CreateInstance(galleryType));
            try
            {
                Label caption = Find<Label>(gallery, captionName);
                UltraPictureBox picture = caption.Parent.Controls.OfType<UltraPictureBox>().Single();
                Assert.NotNull(picture.Image);

                // Raising OnMouseEnter fires the MouseEnter event, and the gallery's handler
                // colours the caption and picture blue.
                Raise(caption, "OnMouseEnter");
                Assert.Equal(Color.Blue, caption.ForeColor);
                Assert.True(caption.Font.Underline);
                Assert.Equal(Color.Blue, picture.Appearance.ForeColor);

                Raise(caption, "OnMouseLeave");
                // Leaving restores a black caption without underline. The picture's colour is not
                // checked after leaving.
                Assert.Equal(Color.Black, caption.ForeColor);
                Assert.False(caption.Font.Underline);
            }
            finally
            {
                Close(gallery);
            }
        }

        [Fact]
        public void ClickingATile_OpensItsGallery()
        {
            SamplesExplorerMain main = Show(new SamplesExplorerMain());
            try
            {
                TwoDChartGallery gallery = Child<TwoDChartGallery>(main);
                // Clicking a tile opens its gallery and also selects the matching tree node, which
                // keeps the tree and the open sample in step.
                Raise(Tile(gallery, "2DPieDoughnutGallery"), "OnClick");
                Assert.NotNull(Child<TwoDPieDoughnutGallery>(main));
                Assert.True(Tree(main).GetNodeByKey("2DPieDoughnutGallery").Selected);

                // The caption label next to a tile opens that tile's gallery too.
                Label caption = Tile(gallery, "2DHeatmapGallery").Parent.Controls.OfType<Label>().Single();
                Raise(caption, "OnClick");
                Assert.NotNull(Child<TwoDHeatmapGallery>(main));
            }
            finally
            {
                Close(main);
            }
        }

        [Fact]
        public void ActivateSampleNode_ThrowsForAnIdNotInTheCatalogue()
        {
            // Assert.Throws needs the exact type Exception, not a subclass. The form passed in is
            // never shown.
            Exception e = Assert.Throws<Exception>(() => Config.ActivateSampleNode("BarChart", new Form()));
            Assert.Equal("The attribute 'id' with a value of 'BarChart' was not found in the XML document.", e.Message);
        }
    }
}
