/*
 * Builds the starting content of Infragistics live tiles: a wide tile that rotates through country
 * flags with population and GDP text, a wide tile with an image collage, a large photo tile, and
 * the styling and icons of static tiles. Each live-tile method fills the tile's DefaultView with
 * wide, medium and large frames, so the tile has content at each of those sizes it is given frames
 * for. Most image file names are a prefix plus a pixel-size suffix, such as "75x75.png", chosen
 * per display scale. The _tileView field is shared: each method points it at the tile it is
 * filling and then adds frames through it.
 */
namespace LiveTileViewCS {
    using System;
    using System.Collections.Generic;
    using System.Windows.Forms;
    using Infragistics.Win.UltraWinLiveTileView;
    using System.Drawing;
    using Resources = LiveTileViewCS.Properties.Resources;
    public partial class Form1 : Form {
        /// <summary>
        /// Relies on InitializeLiveTileViews leaving _wideTile non-null, because the next lines
        /// dereference it straight away.
        /// </summary>
        public void AllInitialLiveTileWide() {
            this.InitializeLiveTileViews(this._tileGroup, "Wide");
            // _tileView must be set before the loop, which adds every frame through it.
            this._tileView = this._wideTile.DefaultView;
            // Small-image files scale from a 40-pixel base: 40 at 100%, 32 at 80%, 56 at 140% and
            // 72 at 180% (40 × 1.4 = 56, 40 × 1.8 = 72). The collapsed image reuses the 32-pixel
            // file.
            this._wideTile.SmallImage.AllResolutions.Image = new Bitmap(ImagePath + "flag-USA-40x40.png");
            this._wideTile.SmallImage.Scale100Percent.Image = new Bitmap(ImagePath + "flag-USA-40x40.png");
            this._wideTile.SmallImage.Scale140Percent.Image = new Bitmap(ImagePath + "flag-USA-56x56.png");
            this._wideTile.SmallImage.Scale180Percent.Image = new Bitmap(ImagePath + "flag-USA-72x72.png");
            this._wideTile.SmallImage.Scale80Percent.Image = new Bitmap(ImagePath + "flag-USA-32x32.png");
            this._wideTile.CollapsedImage.Image = new Bitmap(ImagePath + "flag-USA-32x32.png");
            // Each prefix ends in a hyphen so that appending a size gives a full file name, for
            // example "flag-Germany-" plus "75x75.png" gives "flag-Germany-75x75.png". The seven
            // entries become seven frames per size, in list order.
            var tilesInfo = new List<TileInfo>();
            tilesInfo.Add(new TileInfo("flag-Germany-", Resources.Germany, Resources.Germany_Population, Resources.Germany_GDP));
            tilesInfo.Add(new TileInfo("flag-France-", Resources.France, Resources.France_Population, Resources.France_GDP));
            tilesInfo.Add(new TileInfo("flag-USA-", Resources.USA, Resources.USA_Population, Resources.USA_GDP));
            tilesInfo.Add(new TileInfo("flag-Japan-", Resources.Japan, Resources.Japan_Population, Resources.Japan_GDP));
            tilesInfo.Add(new TileInfo("flag-UnitedKingdom-", Resources.United_Kingdom, Resources.United_Kingdom_Population, Resources.United_Kingdom_GDP));
            tilesInfo.Add(new TileInfo("flag-Uruguay-", Resources.Uruguay, Resources.Uruguay_Population, Resources.Uruguay_GDP));
            tilesInfo.Add(new TileInfo("flag-Bulgaria-", Resources.Bulgaria, Resources.Bulgaria_Population, Resources.Bulgaria_GDP));
            foreach (var info in tilesInfo) {
                // Each pass adds one wide, one medium and one large frame, so all three
                // collections get the same seven countries in the same order, each shown for three
                // seconds.
                LiveTileFrameWide wideFrame = this._tileView.WideFrames.Add();
                wideFrame.Interval = TimeSpan.FromSeconds(3);
                var wideImageSmallWithText2 = new TileWideSmallImageAndText02();
                // Flag images follow a 75-pixel base: 75 at 100%, 60 at 80%, 105 at 140% and 135
                // at 180% (75 × 1.4 = 105, 75 × 1.8 = 135).
                wideImageSmallWithText2.Image.AllResolutions.Image = new Bitmap(ImagePath + info.ImageName + "75x75.png");
                wideImageSmallWithText2.Image.Scale100Percent.Image = new Bitmap(ImagePath + info.ImageName + "75x75.png");
                wideImageSmallWithText2.Image.Scale140Percent.Image = new Bitmap(ImagePath + info.ImageName + "105x105.png");
                wideImageSmallWithText2.Image.Scale180Percent.Image = new Bitmap(ImagePath + info.ImageName + "135x135.png");
                wideImageSmallWithText2.Image.Scale80Percent.Image = new Bitmap(ImagePath + info.ImageName + "60x60.png");
                wideImageSmallWithText2.TextHeading.Text = info.HeaderText;
                wideImageSmallWithText2.TextBody1.Text = info.TileText1;
                wideImageSmallWithText2.TextBody2.Text = info.TileText2;
                // The template has more body lines than TileInfo supplies, so the spare ones are
                // set to empty text.
                wideImageSmallWithText2.TextBody3.Text = String.Empty;
                wideImageSmallWithText2.TextBody4.Text = String.Empty;
                wideFrame.Content = wideImageSmallWithText2;
                // The medium frame shows only the flag, with no text.
                LiveTileFrameMedium MediumFrame = this._tileView.MediumFrames.Add();
                MediumFrame.Interval = TimeSpan.FromSeconds(3);
                var mediumImage = new TileMediumImage();
                mediumImage.Image.AllResolutions.Image = new Bitmap(ImagePath + info.ImageName + "75x75.png");
                mediumImage.Image.Scale100Percent.Image = new Bitmap(ImagePath + info.ImageName + "75x75.png");
                mediumImage.Image.Scale140Percent.Image = new Bitmap(ImagePath + info.ImageName + "105x105.png");
                mediumImage.Image.Scale180Percent.Image = new Bitmap(ImagePath + info.ImageName + "135x135.png");
                mediumImage.Image.Scale80Percent.Image = new Bitmap(ImagePath + info.ImageName + "60x60.png");
                MediumFrame.Content = mediumImage;
                // The large template has one small image and more text slots than are used; only
                // the first heading and the first two body lines carry data, and the rest are
                // emptied.
                LiveTileFrameLarge LargeFrame = this._tileView.LargeFrames.Add();
                LargeFrame.Interval = TimeSpan.FromSeconds(3);
                var largeImageSmallImagesAndTextList = new TileLargeSmallImagesAndTextList01();
                largeImageSmallImagesAndTextList.Image1.AllResolutions.Image = new Bitmap(ImagePath + info.ImageName + "75x75.png");
                largeImageSmallImagesAndTextList.Image1.Scale100Percent.Image = new Bitmap(ImagePath + info.ImageName + "75x75.png");
                largeImageSmallImagesAndTextList.Image1.Scale140Percent.Image = new Bitmap(ImagePath + info.ImageName + "105x105.png");
                largeImageSmallImagesAndTextList.Image1.Scale180Percent.Image = new Bitmap(ImagePath + info.ImageName + "135x135.png");
                largeImageSmallImagesAndTextList.Image1.Scale80Percent.Image = new Bitmap(ImagePath + info.ImageName + "60x60.png");
                largeImageSmallImagesAndTextList.TextHeading1.Text = info.HeaderText;
                largeImageSmallImagesAndTextList.TextHeading2.Text = String.Empty;
                largeImageSmallImagesAndTextList.TextHeading3.Text = String.Empty;
                largeImageSmallImagesAndTextList.TextBody1.Text = info.TileText1;
                largeImageSmallImagesAndTextList.TextBody2.Text = info.TileText2;
                largeImageSmallImagesAndTextList.TextBody3.Text = String.Empty;
                largeImageSmallImagesAndTextList.TextBody4.Text = String.Empty;
                largeImageSmallImagesAndTextList.TextBody5.Text = String.Empty;
                largeImageSmallImagesAndTextList.TextBody6.Text = String.Empty;
                LargeFrame.Content = largeImageSmallImagesAndTextList;
            }
        }
        /// <summary>
        /// Returns without doing anything when there is no tile group, so no tile is added and
        /// _wideTile and _tileView keep their earlier values.
        /// </summary>
        public void AddInitialTileWideImageCollection() {
            if (this._tileGroup == null)
                return;
            // The new tile replaces whatever _wideTile held before. It is forced to the wide size
            // right after.
            this._wideTile = this._tileGroup.Tiles.AddLiveTile("LT_Wide_Image_Collection");
            this._wideTile.CurrentSize = TileSize.Wide;
            this._tileView = this._wideTile.DefaultView;
            this._wideTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236);
            this._wideTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58);
            // One bitmap is kept in _image and shared by every small-image scale and by the
            // collapsed image, so all scales show the same pixels rather than size-specific files.
            this._image = new Bitmap(ImagePath + Picture5WideCollection + ImageExt);
            this._wideTile.SmallImage.AllResolutions.Image = this._image;
            this._wideTile.SmallImage.Scale100Percent.Image = this._image;
            this._wideTile.SmallImage.Scale140Percent.Image = this._image;
            this._wideTile.SmallImage.Scale180Percent.Image = this._image;
            this._wideTile.SmallImage.Scale80Percent.Image = this._image;
            this._wideTile.CollapsedImage.Image = this._image;
            // Only one wide frame is added, and no Interval is set on it. The collage puts picture
            // 5 as the main image and pictures 1 to 4 in a two-by-two grid of small images.
            var wideFrame = this._tileView.WideFrames.Add();
            var wideImageSmall4 = new TileWideImageCollection();
            wideImageSmall4.ImageMain.AllResolutions.Image = new Bitmap(ImagePath + Picture5WideCollection + ImageExt);
            wideImageSmall4.ImageSmallCol1Row1.AllResolutions.Image = new Bitmap(ImagePath + Picture1WideCollection + ImageExt);
            wideImageSmall4.ImageSmallCol1Row2.AllResolutions.Image = new Bitmap(ImagePath + Picture2WideCollection + ImageExt);
            wideImageSmall4.ImageSmallCol2Row1.AllResolutions.Image = new Bitmap(ImagePath + Picture3WideCollection + ImageExt);
            wideImageSmall4.ImageSmallCol2Row2.AllResolutions.Image = new Bitmap(ImagePath + Picture4WideCollection + ImageExt);
            wideFrame.Content = wideImageSmall4;
            // Adds five medium frames that rotate every three seconds, starting with picture 5 to
            // match the collage's main image. Every scale loads the same file, since these
            // pictures have no per-size variants.
            foreach (var path in new String[] { Picture5WideCollection, Picture1WideCollection, Picture2WideCollection, Picture3WideCollection, Picture4WideCollection }) {
                var MediumFrame = this._tileView.MediumFrames.Add();
                MediumFrame.Interval = TimeSpan.FromSeconds(3);
                var mediumImage = new TileMediumImage();
                mediumImage.Image.AllResolutions.Image = new Bitmap(ImagePath + path + ImageExt);
                mediumImage.Image.Scale100Percent.Image = new Bitmap(ImagePath + path + ImageExt);
                mediumImage.Image.Scale140Percent.Image = new Bitmap(ImagePath + path + ImageExt);
                mediumImage.Image.Scale180Percent.Image = new Bitmap(ImagePath + path + ImageExt);
                mediumImage.Image.Scale80Percent.Image = new Bitmap(ImagePath + path + ImageExt);
                MediumFrame.Content = mediumImage;
            }
            // The large collage uses the same five pictures as the wide one, but lays the four
            // small images out in a single row, columns 1 to 4 of row 1, instead of a grid.
            var LargeFrame = this._tileView.LargeFrames.Add();
            var largeImage4 = new TileLargeImageCollection();
            largeImage4.ImageMain.AllResolutions.Image = new Bitmap(ImagePath + Picture5WideCollection + ImageExt);
            largeImage4.ImageSmallCol1Row1.AllResolutions.Image = new Bitmap(ImagePath + Picture1WideCollection + ImageExt);
            largeImage4.ImageSmallCol2Row1.AllResolutions.Image = new Bitmap(ImagePath + Picture2WideCollection + ImageExt);
            largeImage4.ImageSmallCol3Row1.AllResolutions.Image = new Bitmap(ImagePath + Picture3WideCollection + ImageExt);
            largeImage4.ImageSmallCol4Row1.AllResolutions.Image = new Bitmap(ImagePath + Picture4WideCollection + ImageExt);
            LargeFrame.Content = largeImage4;
        }
        /// <summary>
        /// Relies on InitializeLiveTileViews leaving _largeTile non-null. The selected and
        /// hot-tracking border colors match the ones used for the wide image-collection tile.
        /// </summary>
        public void AddInitialLiveTileLarge() {
            this.InitializeLiveTileViews(this._tileGroup, "Large");
            this._largeTile.SmallImage.AllResolutions.Image = new Bitmap(ImagePath + "photos-40x40.png");
            this._largeTile.SmallImage.Scale100Percent.Image = new Bitmap(ImagePath + "photos-40x40.png");
            this._largeTile.SmallImage.Scale140Percent.Image = new Bitmap(ImagePath + "photos-56x56.png");
            this._largeTile.SmallImage.Scale180Percent.Image = new Bitmap(ImagePath + "photos-72x72.png");
            this._largeTile.SmallImage.Scale80Percent.Image = new Bitmap(ImagePath + "photos-32x32.png");
            // Small images follow the same 40-pixel base as the flag tile: 32, 40, 56 and 72
            // pixels for 80%, 100%, 140% and 180%.
            this._largeTile.CollapsedImage.Image = new Bitmap(ImagePath + "photos-32x32.png");
            this._largeTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236);
            this._largeTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58);
            // _tileView is switched to the large tile here, after its images are set and before
            // the loop adds frames through it.
            this._tileView = this._largeTile.DefaultView;
            // Each picture yields one large and one medium frame, so both sizes rotate through the
            // same four pictures every three seconds. No wide frames are added to this tile.
            foreach (var path in new String[] { Picture1LargeCollection, Picture2LargeCollection, Picture3LargeCollection, Picture4LargeCollection }) {
                var largeFrame = this._tileView.LargeFrames.Add();
                largeFrame.Interval = TimeSpan.FromSeconds(3);
                var largeImage = new TileLargeImage();
                largeImage.Image.AllResolutions.Image = new Bitmap(ImagePath + path + ImageExt);
                largeImage.Image.Scale100Percent.Image = new Bitmap(ImagePath + path + ImageExt);
                largeImage.Image.Scale140Percent.Image = new Bitmap(ImagePath + path + ImageExt);
                largeImage.Image.Scale180Percent.Image = new Bitmap(ImagePath + path + ImageExt);
                largeImage.Image.Scale80Percent.Image = new Bitmap(ImagePath + path + ImageExt);
                largeFrame.Content = largeImage;
                var mediumFrame = this._tileView.MediumFrames.Add();
                mediumFrame.Interval = TimeSpan.FromSeconds(3);
                var mediumImage = new TileMediumImage();
                mediumImage.Image.AllResolutions.Image = new Bitmap(ImagePath + path + ImageExt);
                mediumImage.Image.Scale100Percent.Image = new Bitmap(ImagePath + path + ImageExt);
                mediumImage.Image.Scale140Percent.Image = new Bitmap(ImagePath + path + ImageExt);
                mediumImage.Image.Scale180Percent.Image = new Bitmap(ImagePath + path + ImageExt);
                mediumImage.Image.Scale80Percent.Image = new Bitmap(ImagePath + path + ImageExt);
                mediumFrame.Content = mediumImage;
            }
        }
        /// <summary>
        /// Styles the given static tile and loads its icons from iconName plus a size suffix; a
        /// null staticTile throws a NullReferenceException on the first assignment. BackColor2 sets
        /// a second background color next to BackColor, and the selected and hot-tracking borders
        /// match those of the live tiles.
        /// </summary>
        public void InitializeStaticTiles(StaticTile staticTile, string iconName) {
            staticTile.Appearance.Normal.BackColor = Color.FromArgb(69, 69, 69);
            staticTile.Appearance.Normal.BackColor2 = Color.FromArgb(85, 85, 85);
            staticTile.Appearance.Normal.BorderColor = Color.FromArgb(125, 125, 125);
            staticTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236);
            staticTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58);
            // The main image uses the 75-pixel base (60, 75, 105 and 135 pixels). The small image
            // below uses the 40-pixel base (32, 40, 56 and 72 pixels), and the collapsed image
            // uses the 32-pixel file.
            staticTile.DefaultView.Image.AllResolutions.Image = new Bitmap(ImagePath + iconName + "75x75.png");
            staticTile.DefaultView.Image.Scale100Percent.Image = new Bitmap(ImagePath + iconName + "75x75.png");
            staticTile.DefaultView.Image.Scale140Percent.Image = new Bitmap(ImagePath + iconName + "105x105.png");
            staticTile.DefaultView.Image.Scale180Percent.Image = new Bitmap(ImagePath + iconName + "135x135.png");
            staticTile.DefaultView.Image.Scale80Percent.Image = new Bitmap(ImagePath + iconName + "60x60.png");
            staticTile.SmallImage.AllResolutions.Image = new Bitmap(ImagePath + iconName + "40x40.png");
            staticTile.SmallImage.Scale100Percent.Image = new Bitmap(ImagePath + iconName + "40x40.png");
            staticTile.SmallImage.Scale140Percent.Image = new Bitmap(ImagePath + iconName + "56x56.png");
            staticTile.SmallImage.Scale180Percent.Image = new Bitmap(ImagePath + iconName + "72x72.png");
            staticTile.SmallImage.Scale80Percent.Image = new Bitmap(ImagePath + iconName + "32x32.png");
            staticTile.CollapsedImage.Image = new Bitmap(ImagePath + iconName + "32x32.png");
        }
    }
}
