/*
 * Runs each test against a fresh live-tile sample form, since xUnit builds a new class instance
 * per test. The constructor points the working directory at the sample's build folder, then
 * creates and shows the form. Dispose stops the form's dispatcher timer, closes the form and
 * restores the earlier directory. The helpers read private fields by reflection, click the form's
 * buttons and raise the view's protected tile-click and selection events, so the form's own
 * handlers run as they would for a user.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinLiveTileView;
using LiveTileViewCS;
using Xunit;

namespace LiveTileViewCS.Tests
{
    public class Form1Tests : IDisposable
    {
        /// <summary>
        /// Public is included as well, so a lookup finds an instance member whatever its
        /// visibility.
        /// </summary>
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
        /// <summary>
        /// Captured before the constructor changes the directory, because field initialisers run
        /// first; Dispose puts it back so later tests resolve relative paths as before.
        /// </summary>
        private readonly string previousDirectory = Environment.CurrentDirectory;
        private readonly Form1 form;

        public Form1Tests()
        {
            // The form loads its images relative to the sample's folder, where its build put them.
            Environment.CurrentDirectory = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "Samples", "bin", "331_LiveTileViewCS"));
            this.form = new Form1();
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            // The as cast gives null when the field is null or holds another type, and then only
            // the close and the directory restore run.
            System.Windows.Threading.DispatcherTimer timer = this.Field("_timer") as System.Windows.Threading.DispatcherTimer;
            // Stopping the timer before closing keeps its ticks from running against a closed
            // form.
            if (timer != null)
                timer.Stop();
            this.form.Close();
            Environment.CurrentDirectory = this.previousDirectory;
        }

        private object Field(string name)
        {
            // Field lookup on Form1 with the class-wide flags; a missing name gives a null
            // FieldInfo and a NullReferenceException.
            return typeof(Form1).GetField(name, Instance).GetValue(this.form);
        }

        private T Control<T>(string name) where T : Control
        {
            // Casts the field to the requested control type; a wrong T throws
            // InvalidCastException.
            return (T)this.Field(name);
        }

        private UltraLiveTileView View
        {
            get { return this.Control<UltraLiveTileView>("ultraLiveTileView1"); }
        }

        private TileGroup Samples
        {
            // Indexes the group by its key, so it relies on the form having created that group on
            // load.
            get { return this.View.Groups["Tile Samples"]; }
        }

        private void ClickTile(TileBase tile)
        {
            // OnTileClick is invoked through reflection with fresh event args for the tile, so
            // handlers on the view's tile click run without a mouse.
            typeof(UltraLiveTileView).GetMethod("OnTileClick", Instance).Invoke(this.View, new object[] { new TileClickEventArgs(tile) });
        }

        private void Click(string button)
        {
            this.Control<UltraButton>(button).PerformClick();
        }

        [Fact]
        public void Load_FillsTheTileSamplesGroup_AtOneHundredPercent()
        {
            // The generated keys join the group key, the tile kind and the tile's one-based
            // position, as in Tile SamplesWide8 for the eighth tile; the static tile added later
            // follows the same pattern as Static9.
            Assert.Equal(new[] { "Google Chrome", "Firefox", "Internet Explorer", "Photos", "Tile SamplesLarge5", "Tile SamplesMedium6", "LT_Wide_Image_Collection", "Tile SamplesWide8" },
                         this.Samples.Tiles.Select(t => t.Key).ToArray());
            Assert.Equal(ResolutionScale.Scale100Percent, this.View.ResolutionScale);
            // The label shows the number of groups as text.
            Assert.Equal("1", this.Control<UltraLabel>("lblGroupCount").Text);
            Assert.False(this.Control<UltraButton>("btnBackToTileView").Enabled);
            LiveTile wide = (LiveTile)this.Samples.Tiles["Tile SamplesWide8"];
            Assert.Equal(7, wide.DefaultView.WideFrames.Count);
            Assert.IsType<TileWideSmallImageAndText02>(wide.DefaultView.WideFrames[0].Content);
        }

        [Fact]
        public void AddAndRemoveGroup_ChangeTheGroupsAndTheirCount()
        {
            this.Click("btnAddGroup");
            Assert.Equal(2, this.View.Groups.Count);
            Assert.Equal("Group 2", this.View.Groups[1].Text);
            Assert.Equal("2", this.Control<UltraLabel>("lblGroupCount").Text);
            this.Click("btnRemoveGroup");
            // Two removals after one add take the count from 2 to 0.
            this.Click("btnRemoveGroup");
            Assert.Equal(0, this.View.Groups.Count);
            Assert.Equal("0", this.Control<UltraLabel>("lblGroupCount").Text);
            // With no group left, adding a static tile does nothing.
            this.Click("btnAddStaticTile");
            // These two clicks have no assertion; the check is that neither throws when there is
            // no group left.
            this.Click("btnRemoveLastTile");
        }

        [Fact]
        public void AddStaticTile_AndRemoveLastTile_WorkOnTheGroup()
        {
            this.Click("btnAddStaticTile");
            StaticTile added = Assert.IsType<StaticTile>(this.Samples.Tiles.Last());
            // The new static tile is the ninth, so its key ends in 9.
            Assert.Equal("Tile SamplesStatic9", added.Key);
            Assert.StartsWith("FEEL FREE TO EXPLORE", added.DefaultView.Text);
            this.Click("btnRemoveLastTile");
            // The second removal also takes off the Wide8 tile, leaving seven tiles with the
            // collection tile last.
            this.Click("btnRemoveLastTile");
            Assert.Equal(7, this.Samples.Tiles.Count);
            Assert.Equal("LT_Wide_Image_Collection", this.Samples.Tiles.Last().Key);
        }

        [Fact]
        public void TileList_AddsALiveTileOfThePickedTemplate()
        {
            UltraComboEditor combo = this.Control<UltraComboEditor>("ultraComboEditor_TileSelection");
            // Setting SelectedItem alone adds a tile; each of the three picks below appends one,
            // taking the eight loaded tiles to eleven.
            combo.SelectedItem = combo.Items.Cast<ValueListItem>().Single(i => (string)i.DataValue == "TileMediumText01");
            LiveTile medium = (LiveTile)this.Samples.Tiles.Last();
            Assert.Equal(TileSize.Medium, medium.CurrentSize);
            // Only the last medium frame is checked here, while the wide and large checks accept
            // any frame that holds the template.
            Assert.IsType<TileMediumText01>(medium.DefaultView.MediumFrames.Cast<LiveTileFrameMedium>().Last().Content);

            combo.SelectedItem = combo.Items.Cast<ValueListItem>().Single(i => (string)i.DataValue == "TileWideSmallImageAndText02");
            LiveTile wide = (LiveTile)this.Samples.Tiles.Last();
            Assert.Equal(TileSize.Wide, wide.CurrentSize);
            Assert.Contains(wide.DefaultView.WideFrames.Cast<LiveTileFrameWide>(), f => f.Content is TileWideSmallImageAndText02);

            combo.SelectedItem = combo.Items.Cast<ValueListItem>().Single(i => (string)i.DataValue == "TileLargeText08");
            LiveTile large = (LiveTile)this.Samples.Tiles.Last();
            Assert.Equal(TileSize.Large, large.CurrentSize);
            Assert.Contains(large.DefaultView.LargeFrames.Cast<LiveTileFrameLarge>(), f => f.Content is TileLargeText08);
            Assert.Equal(11, this.Samples.Tiles.Count);
        }

        [Fact]
        public void ResolutionList_SetsTheResolutionScale_AndSizesTheTiles()
        {
            UltraComboEditor combo = this.Control<UltraComboEditor>("ultraComboTileResolution");
            // The list order fixes the scale: index 3 gives 180 percent and index 0 gives 80
            // percent. The two expected squares are in the ratio of their scales, since 126 / 1.8
            // and 56 / 0.8 both give 70.
            combo.SelectedIndex = 3;
            Assert.Equal(ResolutionScale.Scale180Percent, this.View.ResolutionScale);
            Assert.Equal(new Size(126, 126), this.TileRect(this.Samples.Tiles["Google Chrome"]).Size);
            combo.SelectedIndex = 0;
            Assert.Equal(ResolutionScale.Scale80Percent, this.View.ResolutionScale);
            Assert.Equal(new Size(56, 56), this.TileRect(this.Samples.Tiles["Google Chrome"]).Size);
        }

        // Where the view shows the tile (its tile element).
        private Rectangle TileRect(TileBase tile)
        {
            // Only direct children of the view's element are searched; Cast throws if any child is
            // not a tile element, and Single requires the tile to appear exactly once.
            return this.View.UIElement.ChildElements.Cast<Infragistics.Win.UltraWinLiveTileView.UIElements.TileUIElement>().Single(e => e.Tile == tile).Rect;
        }

        [Fact]
        public void PhotosTile_SwapsItsImageOnEachClick()
        {
            StaticTile photos = (StaticTile)this.Samples.Tiles["Photos"];
            // The 100-percent image counts as the displayed one, and after the click the
            // 80-percent small image is expected to be the very same object.
            Image before = photos.DefaultView.Image.Scale100Percent.Image;
            this.ClickTile(photos);
            Image caribbean = photos.DefaultView.Image.Scale100Percent.Image;
            Assert.NotSame(before, caribbean);
            Assert.Same(caribbean, photos.SmallImage.Scale80Percent.Image);
            Assert.Equal(ImageScaling.Fill, photos.DefaultView.Image.Scaling);
            this.ClickTile(photos);
            Assert.NotSame(caribbean, photos.DefaultView.Image.Scale100Percent.Image);
            Assert.True((bool)this.Field("_photoSwitch"));
        }

        [Fact]
        public void PhotoCollectionTile_ShowsTheSlideShow_AndBackReturnsToTheTiles()
        {
            // Clicking the collection tile hides the view and puts the form's picture box into the
            // split container's second panel.
            this.ClickTile(this.Samples.Tiles["LT_Wide_Image_Collection"]);
            PictureBox box = (PictureBox)this.Field("_pictureBox");
            Assert.False(this.View.Visible);
            Assert.Same(this.Control<SplitContainer>("splitContainer1").Panel2, box.Parent);
            Assert.True(this.Control<UltraButton>("btnBackToTileView").Enabled);
            Assert.Equal(4, ((List<Image>)this.Field("_imagesForPictureBox")).Count);
            // The slide show's first tick puts up the first photo (the WPF dispatcher timer doesn't tick under Mono).
            typeof(Form1).GetMethod("TimerTick", Instance).Invoke(this.form, new object[] { null, EventArgs.Empty });
            Assert.NotNull(box.Image);

            // Going back detaches the picture box from its parent and shows the view again.
            this.Click("btnBackToTileView");
            Assert.True(this.View.Visible);
            Assert.Null(box.Parent);
            Assert.False(this.Control<UltraButton>("btnBackToTileView").Enabled);
        }

        [Fact]
        public void BackButton_BeforeAnySlideShow_DoesNothing()
        {
            // With no slide show started, back must leave the view visible as it was.
            this.Click("btnBackToTileView");
            Assert.True(this.View.Visible);
        }

        [Fact]
        public void Selection_KeepsTheSelectedLiveTiles()
        {
            TileBase medium = this.Samples.Tiles["Tile SamplesMedium6"];
            this.View.SelectedTiles.Add(medium);
            this.View.SelectedTiles.Add(this.Samples.Tiles["Photos"]);
            // The test raises the selection-changed event itself, passing the collection it just
            // filled, so the form's handler sees both tiles.
            typeof(UltraLiveTileView).GetMethod("OnTileSelectionChanged", Instance).Invoke(this.View, new object[] { new TileSelectionChangedEventArgs(this.View.SelectedTiles) });
            // The static Photos tile is no live tile, so only the medium tile is kept.
            Assert.Equal(new[] { medium }, ((List<LiveTile>)this.Field("_selectedTiles")).Cast<TileBase>().ToArray());
        }

        [Fact]
        public void CollapsingTheView_ReappliesTheGroupColours()
        {
            this.Click("btnAddGroup");
            TileGroup added = this.View.Groups[1];
            // Red is a colour the form doesn't set here, so the assertion can tell that the
            // collapse reapplied the form's own colour.
            added.Appearance.Normal.BackColor = Color.Red;
            this.View.Expanded = false;
            Assert.Equal(Color.FromArgb(30, 30, 30), added.Appearance.Normal.BackColor);
        }
    }
}
