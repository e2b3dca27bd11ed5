// The form's tile-template methods (InitializeLiveTileViews and the Add...Tile/Add...Frame methods that
// Form1.cs and Form1.InitialTiles.cs call) are in none of this part's files; written here as the VB
// twins of this sample (225_LiveTileViewVB's Form1.LiveTileViews, .WideFrame, .LargeFrame, .MediumTile,
// .WideTile and .LargeTile pieces, 332_LiveTileView) have them.
using System;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinLiveTileView;

namespace LiveTileViewCS
{
    public partial class Form1
    {
        /// <summary>
        /// Initializes TileGroup adds new Tile to TileGroup.
        /// </summary>
        /// <param name="tileGroup">TileGroup reference.</param>
        /// <param name="tileType">Type of new Tile.</param>
        /// <remarks>ShowFrame Animation is assigned to LiveTileViews.</remarks>
        public void InitializeLiveTileViews(TileGroup tileGroup, string tileType)
        {
    
            // An unmatched tileType also adds nothing and leaves every field unchanged.
            if (tileGroup == null) return;
    
            switch (tileType)
            {
    
                case @"Medium":
                    {
                    //Manually add Medium Tile.
                    _mediumTile = tileGroup.Tiles.AddLiveTile(Convert.ToString(tileGroup.Key + Properties.Resources.Tile_Medium) + (tileGroup.Tiles.Count + 1).ToString(CultureInfo.InvariantCulture));
    
                    //Set the CurrentSize property of the _mediumTile.
                    _mediumTile.CurrentSize = TileSize.Medium;
    
                    //Assign DefaultView for _mediumTile.
                    _tileView = _mediumTile.DefaultView;
    
                    //Manually add Normal state Tile background color.
                    _mediumTile.Appearance.Normal.BackColor = Color.FromArgb(175, 35, 65);
                    // BackColor2 equals BackColor, so any gradient between the two renders as a flat
                    // colour.
                    _mediumTile.Appearance.Normal.BackColor2 = Color.FromArgb(175, 35, 65);
    
                    //Set the Button state and HotTracking appearance property.
                    _mediumTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236);
                    _mediumTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58);
    
                    }
                    break;
                case @"Wide":
                    {
    
                    //Manually add Wide Tile.
                    _wideTile = tileGroup.Tiles.AddLiveTile(Convert.ToString(tileGroup.Key + Properties.Resources.Tile_Wide) + (tileGroup.Tiles.Count + 1).ToString(CultureInfo.InvariantCulture));
    
                    //Set the CurrentSize property of the _wideTile.
                    _wideTile.CurrentSize = TileSize.Wide;
    
                    //Assign DefaultView for _wideTile.
                    _tileView = _wideTile.DefaultView;
    
                    //Manually add Normal state Tile background color.
                    _wideTile.Appearance.Normal.BackColor = Color.FromArgb(10, 145, 80);
                    _wideTile.Appearance.Normal.BackColor2 = Color.FromArgb(10, 145, 80);
    
                    //Set the Selected and HotTracking appearance property.
                    _wideTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236);
                    _wideTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58);
    
                    }
                    break;
                case @"Large":
                    {
                    //Manually add Large Tile.
                    _largeTile = tileGroup.Tiles.AddLiveTile(Convert.ToString(tileGroup.Key + Properties.Resources.Tile_Large) + (tileGroup.Tiles.Count + 1).ToString(CultureInfo.InvariantCulture));
    
                    //Set the CurrentSize property of the Large Tile.
                    _largeTile.CurrentSize = TileSize.Large;
    
                    //Assign DefaultView for _largeTile.
                    _tileView = _largeTile.DefaultView;
    
                    //Manually add Normal state Tile background color.
                    _largeTile.Appearance.Normal.BackColor = Color.FromArgb(85, 65, 130);
                    _largeTile.Appearance.Normal.BackColor2 = Color.FromArgb(85, 65, 130);
    
                    //Set the Selected and HotTracking appearance property.
                    _largeTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236);
                    _largeTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58);
    
                }
                break;
            }
    
        }
    
        /// <summary>
        /// Helper method to AddSmallImages.
        /// </summary>
        /// <param name="tile">Reference to the instanciated Tile.</param>
        /// <param name="imageName">string value of image to access.</param>
        public void AddSmallImages(TileBase tile, string imageName)
        {
    
            // imageName is used as a file-name prefix, for example "X" loads "X75x75.png". Sizes: 75
            // at 100%, 105 = 75 x 1.4, 135 = 75 x 1.8, 60 = 75 x 0.8. The collapsed image reuses the
            // 60 px file.
            tile.SmallImage.AllResolutions.Image = new Bitmap(ImagePath + imageName + @"75x75.png");
            tile.SmallImage.Scale100Percent.Image = new Bitmap(ImagePath + imageName + @"75x75.png");
            tile.SmallImage.Scale140Percent.Image = new Bitmap(ImagePath + imageName + @"105x105.png");
            tile.SmallImage.Scale180Percent.Image = new Bitmap(ImagePath + imageName + @"135x135.png");
            tile.SmallImage.Scale80Percent.Image = new Bitmap(ImagePath + imageName + @"60x60.png");
            tile.CollapsedImage.Image = new Bitmap(ImagePath + imageName + @"60x60.png");
    
        }
    
        /// <summary>
        /// _tileView must already be set by an earlier call, or the next line throws
        /// NullReferenceException.
        /// </summary>
        public void AddMediumFrame(string template)
        {
    
            // The frame is added before the template is matched, so an unrecognised template leaves an
            // empty frame with no Content.
            LiveTileFrameMedium mediumFrame = _tileView.MediumFrames.Add();
            var mediumBlockImage = new TileMediumImage();
            mediumBlockImage.Image.Scaling = ImageScaling.Default;
    
            switch (template)
            {
    
                case @"Text01":
                    {
                    var mediumBlockText = new TileMediumText01();
                    mediumFrame.Content = mediumBlockText;
    
                    }
                    break;
                case @"Text02":
                    {
                    var _mediumBlockText02 = new TileMediumText02();
                    mediumFrame.Content = _mediumBlockText02;
    
                    }
                    break;
                case @"Text03":
                    {
                    var _mediumBlockText03 = new TileMediumText03();
                    mediumFrame.Content = _mediumBlockText03;
    
                    }
                    break;
                case @"Text04":
                    {
                    var _mediumBlockText04 = new TileMediumText04();
                    mediumFrame.Content = _mediumBlockText04;
    
                // All three block template names get the same TileMediumBlock layout.
                    }
                    break;
                case @"Block": case @"BlockAndText01": case @"BlockAndText02":
                    {
                    var _mediumBlock = new TileMediumBlock();
                    mediumFrame.Content = _mediumBlock;
    
                // Both names produce one single-image frame, not a collection.
                    }
                    break;
                case @"Image": case @"ImageCollection":
                    {
    
                    var _mediumImage = new TileMediumImage();
    
                    //Constant used as a Directory Path for Tile Image.
                    _mediumImage.Image.AllResolutions.Image = new Bitmap(ImagePath + @"Medium_Tile_01_150x150.png");
    
                    // 150 px at 100%, 210 = 150 x 1.4, 270 = 150 x 1.8, 120 = 150 x 0.8.
                    _mediumImage.Image.Scale100Percent.Image = new Bitmap(ImagePath + @"Medium_Tile_01_150x150.png");
                    _mediumImage.Image.Scale140Percent.Image = new Bitmap(ImagePath + @"Medium_Tile_01_210x210.png");
                    _mediumImage.Image.Scale180Percent.Image = new Bitmap(ImagePath + @"Medium_Tile_01_270x270.png");
                    _mediumImage.Image.Scale80Percent.Image = new Bitmap(ImagePath + @"Medium_Tile_01_120x120.png");
    
                    mediumFrame.Content = _mediumImage;
    
                }
                break;
            }
    
        }
    
        /// <summary>
        /// Adds one wide frame to the tile view and gives it the layout named by template. A name
        /// that matches no Case still leaves the new frame in WideFrames, with no content set here.
        /// </summary>
        public void AddWideFrame(string template)
        {
            // The frame is added before any picture is loaded. If a Bitmap constructor throws
            // below, the frame stays in the collection without content.
            LiveTileFrameWide tile = _tileView.WideFrames.Add();
    
            TileWideImage liveTileWideContentImage;
            TileWideImageCollection liveTileWideContentImageCollection;
    
            {
                var with0 = new TileWideImage().Image;
                with0.Scaling = ImageScaling.Default;
            }
    
            // Each Case builds a fresh content object and assigns it last, so a frame never
            // receives a half-filled layout from this method.
            switch (template)
            {
                case @"Image":
                    {
                    liveTileWideContentImage = new TileWideImage();
                    // Paths are relative to the process working directory, three levels up. Bitmap
                    // throws if the file is missing. Each Bitmap keeps its file open until it is
                    // disposed.
                    liveTileWideContentImage.Image.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_310x150.png");
                    liveTileWideContentImage.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_310x150.png");
                    // Wide sizes scale from the 310x150 base: 310 x 1.4 = 434 and 150 x 1.4 = 210.
                    // At 180 percent that gives 558x270, and at 80 percent 248x120. A new picture
                    // set must keep these ratios for each scale.
                    liveTileWideContentImage.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_434x210.png");
                    liveTileWideContentImage.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_558x270.png");
                    liveTileWideContentImage.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_248x120.png");
                    tile.Content = liveTileWideContentImage;
    
                // Both ImageCollectionAndText names get the same picture grid as ImageCollection.
                // No text is set here for any of the three.
                    }
                    break;
                case @"ImageCollection": case @"ImageCollectionAndText01": case @"ImageCollectionAndText02":
                    {
                    liveTileWideContentImageCollection = new TileWideImageCollection();
                    // The main picture uses the same five wide files as the single Image layout.
                    // AllResolutions gets the 100 percent file.
                    liveTileWideContentImageCollection.ImageMain.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_310x150.png");
                    liveTileWideContentImageCollection.ImageMain.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_310x150.png");
                    liveTileWideContentImageCollection.ImageMain.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_434x210.png");
                    liveTileWideContentImageCollection.ImageMain.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_558x270.png");
                    liveTileWideContentImageCollection.ImageMain.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_248x120.png");
    
                    // The four small pictures fill a two by two grid, addressed by column and row.
                    // All four use one source. Small sizes scale from 75x75: 105 at 140 percent,
                    // 135 at 180 percent and 60 at 80 percent.
                    liveTileWideContentImageCollection.ImageSmallCol1Row1.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    liveTileWideContentImageCollection.ImageSmallCol1Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    liveTileWideContentImageCollection.ImageSmallCol1Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    liveTileWideContentImageCollection.ImageSmallCol1Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    liveTileWideContentImageCollection.ImageSmallCol1Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
                    liveTileWideContentImageCollection.ImageSmallCol1Row2.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    liveTileWideContentImageCollection.ImageSmallCol1Row2.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    liveTileWideContentImageCollection.ImageSmallCol1Row2.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    liveTileWideContentImageCollection.ImageSmallCol1Row2.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    liveTileWideContentImageCollection.ImageSmallCol1Row2.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
                    liveTileWideContentImageCollection.ImageSmallCol2Row1.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    liveTileWideContentImageCollection.ImageSmallCol2Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    liveTileWideContentImageCollection.ImageSmallCol2Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    liveTileWideContentImageCollection.ImageSmallCol2Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    liveTileWideContentImageCollection.ImageSmallCol2Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
                    liveTileWideContentImageCollection.ImageSmallCol2Row2.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    liveTileWideContentImageCollection.ImageSmallCol2Row2.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    liveTileWideContentImageCollection.ImageSmallCol2Row2.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    liveTileWideContentImageCollection.ImageSmallCol2Row2.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    liveTileWideContentImageCollection.ImageSmallCol2Row2.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    tile.Content = liveTileWideContentImageCollection;
    
                // The text layouts are created empty. This method sets no text or picture on them.
                    }
                    break;
                case @"Text01":
                    {
                    var liveTileWideContentTextA = new TileWideText01();
                    tile.Content = liveTileWideContentTextA;
    
                    }
                    break;
                case @"Text02":
                    {
                    var liveTileWideContentTextB = new TileWideText02();
                    tile.Content = liveTileWideContentTextB;
    
                    }
                    break;
                case @"Text03":
                    {
                    var liveTileWideContentTextC = new TileWideText03();
                    tile.Content = liveTileWideContentTextC;
    
                    }
                    break;
                case @"Text04":
                    {
                    var liveTileWideContentTextD = new TileWideText04();
                    tile.Content = liveTileWideContentTextD;
    
                    }
                    break;
                case @"Text05":
                    {
                    var liveTileWideContentTextE = new TileWideText05();
                    tile.Content = liveTileWideContentTextE;
    
                    }
                    break;
                case @"Text06":
                    {
                    var liveTileWideContentTextF = new TileWideText06();
                    tile.Content = liveTileWideContentTextF;
    
                    }
                    break;
                case @"Text07":
                    {
                    var liveTileWideContentTextG = new TileWideText07();
                    tile.Content = liveTileWideContentTextG;
    
                    }
                    break;
                case @"Text08":
                    {
                    var liveTileWideContentTextH = new TileWideText08();
                    tile.Content = liveTileWideContentTextH;
    
                // Block is an alias that gets the same layout as BlockAndText01.
                    }
                    break;
                case @"BlockAndText01": case @"Block":
                    {
                    var liveTileWideContentBlockAndTextA = new TileWideBlockAndText01();
                    tile.Content = liveTileWideContentBlockAndTextA;
    
                    }
                    break;
                case @"BlockAndText02":
                    {
                    var liveTileWideContentBlockAndTextB = new TileWideBlockAndText02();
                    tile.Content = liveTileWideContentBlockAndTextB;
    
    
                // The four small picture and text layouts share the small picture set used by the
                // grid. Each layout loads its own Bitmaps, so no Bitmap is shared between tiles.
                    }
                    break;
                case @"SmallImagesAndTextList01":
                    {
                    var liveTileWideContentSmallImageAndTextA = new TileWideSmallImageAndText01();
                    liveTileWideContentSmallImageAndTextA.Image.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    liveTileWideContentSmallImageAndTextA.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    liveTileWideContentSmallImageAndTextA.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    liveTileWideContentSmallImageAndTextA.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    liveTileWideContentSmallImageAndTextA.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    tile.Content = liveTileWideContentSmallImageAndTextA;
    
                    }
                    break;
                case @"SmallImagesAndTextList02":
                    {
                    var liveTileWideContentSmallImageAndTextB = new TileWideSmallImageAndText02();
                    liveTileWideContentSmallImageAndTextB.Image.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    liveTileWideContentSmallImageAndTextB.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    liveTileWideContentSmallImageAndTextB.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    liveTileWideContentSmallImageAndTextB.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    liveTileWideContentSmallImageAndTextB.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
                    tile.Content = liveTileWideContentSmallImageAndTextB;
    
                    }
                    break;
                case @"SmallImagesAndTextList03":
                    {
                    var liveTileWideContentSmallImageAndTextC = new TileWideSmallImageAndText03();
                    liveTileWideContentSmallImageAndTextC.Image.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    liveTileWideContentSmallImageAndTextC.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    liveTileWideContentSmallImageAndTextC.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    liveTileWideContentSmallImageAndTextC.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    liveTileWideContentSmallImageAndTextC.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
                    tile.Content = liveTileWideContentSmallImageAndTextC;
    
                    }
                    break;
                case @"SmallImagesAndTextList04":
                    {
                    var liveTileWideContentSmallImageAndTextD = new TileWideSmallImageAndText04();
                    liveTileWideContentSmallImageAndTextD.Image.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    liveTileWideContentSmallImageAndTextD.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    liveTileWideContentSmallImageAndTextD.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    liveTileWideContentSmallImageAndTextD.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    liveTileWideContentSmallImageAndTextD.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
                    tile.Content = liveTileWideContentSmallImageAndTextD;
    
                }
                break;
            }
        }
    
        /// <summary>
        /// Adds one large frame to _tileView and fills it with the layout named by template. The frame
        /// is added before the name is matched, so every call grows LargeFrames by one, whatever the
        /// name.
        /// </summary>
        public void AddLargeFrame(string template)
        {
            // The frame is added first. If a later bitmap load throws, or the name matches no case,
            // this frame stays in LargeFrames without the Content this method would have given it.
            LiveTileFrameLarge f = _tileView.LargeFrames.Add();
    
            {
                var with0 = new TileLargeImage();
                with0.Image.Scaling = ImageScaling.Default;
            }
    
            string w = template;
            // Each case builds a new content object and assigns it to f.Content as its last step. No
            // content object is shared between frames or between calls.
            switch (w)
            {
                // "Block" is a second name for the same layout as "BlockAndText01". This layout gets
                // no images here.
                case @"BlockAndText01": case @"Block":
                    {
                    f.Content = new TileLargeBlockAndText01();
    
                // The image paths are relative, so they resolve against the process working directory,
                // not the folder of the executable. If the program starts from another folder, every
                // image case throws before Content is set.
                    }
                    break;
                case @"BlockAndText02":
                    {
                    // The large image set is one base size times each scale factor: 310 at 100%, 310 x
                    // 1.4 = 434, 310 x 1.8 = 558 and 310 x 0.8 = 248. A replacement image for this
                    // slot needs all four sizes to keep that pattern.
                    var tileImage = new TileLargeBlockAndText02();
    
                    //We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                    //In this case use multi resolution calls
    
                    //Handle case where tiles are all equally at 100% scale
                    tileImage.Image.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
    
                    //Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                    //set the settings to set how user gets to your image set
                    //Scale 100 %
                    tileImage.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    //Scale 140 %
                    tileImage.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_434x434.png");
                    //Scale 180 %
                    tileImage.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_558x558.png");
                    //Scale 80 %
                    tileImage.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_248x248.png");
    
                    // Content is assigned only after all five bitmaps have loaded. A missing or
                    // unreadable file throws before this line, so f is left without this content.
                    f.Content = tileImage;
    
                // Uses the same five files as BlockAndText02. AllResolutions and Scale100Percent load
                // the same 310 pixel file, so the two must be changed together.
                    }
                    break;
                case @"Image":
                    {
                    // A Bitmap created from a file keeps that file open for as long as the Bitmap
                    // lives. While these tiles exist, the image files cannot be replaced on disk.
                    var tileImage = new TileLargeImage();
    
                    //We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                    //In this case use multi resolution calls
    
                    //Handle case where tiles are all equally at 100% scale
                    tileImage.Image.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
    
                    //Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                    //set the settings to set how user gets to your image set
                    //Scale 100 %
                    tileImage.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    //Scale 140 %
                    tileImage.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_434x434.png");
                    //Scale 180 %
                    tileImage.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_558x558.png");
                    //Scale 80 %
                    tileImage.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_248x248.png");
    
                    // Assigned last, as in every case, so a failed load never leaves half-filled
                    // content on the frame.
                    f.Content = tileImage;
    
                // Same five-file set as the Image case, with the same 310, 434, 558 and 248 sizes.
                    }
                    break;
                case @"ImageAndText01":
                    {
                    var tileImage = new TileLargeImageAndText01();
    
                    //We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                    //In this case use multi resolution calls
    
                    //Handle case where tiles are all equally at 100% scale
                    tileImage.Image.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
    
                    //Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                    //set the settings to set how user gets to your image set
                    //Scale 100 %
                    tileImage.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    //Scale 140 %
                    tileImage.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_434x434.png");
                    //Scale 180 %
                    tileImage.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_558x558.png");
                    //Scale 80 %
                    tileImage.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_248x248.png");
    
                    f.Content = tileImage;
    
                // Same five-file set as the Image case. Only the layout class differs from
                // ImageAndText01.
                    }
                    break;
                case @"ImageAndText02":
                    {
                    var tileImage = new TileLargeImageAndText02();
    
                    //We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                    //In this case use multi resolution calls
    
                    //Handle case where tiles are all equally at 100% scale
                    tileImage.Image.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
    
                    //Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                    //set the settings to set how user gets to your image set
                    //Scale 100 %
                    tileImage.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    //Scale 140 %
                    tileImage.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_434x434.png");
                    //Scale 180 %
                    tileImage.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_558x558.png");
                    //Scale 80 %
                    tileImage.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_248x248.png");
    
                    f.Content = tileImage;
    
                // ImageCollection has one main image and four small ones, in row 1, columns 1 to 4.
                // Each slot gets its own five bitmaps.
                    }
                    break;
                case @"ImageCollection":
                    {
                    // ImageMain uses the same 310 pixel base set as the single-image layouts.
                    var tileImage = new TileLargeImageCollection();
    
                    //We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                    //In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                    tileImage.ImageMain.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
    
                    //Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                    //set the settings to set how user gets to your image set
                    //Scale 100 %
                    tileImage.ImageMain.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    //Scale 140 %
                    tileImage.ImageMain.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_434x434.png");
                    //Scale 180 %
                    tileImage.ImageMain.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_558x558.png");
                    //Scale 80 %
                    tileImage.ImageMain.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_248x248.png");
    
                    // The small image set follows the same factors from a 75 pixel base: 75 x 1.4 =
                    // 105, 75 x 1.8 = 135 and 75 x 0.8 = 60.
                    tileImage.ImageSmallCol1Row1.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    //Scale 100 %
                    tileImage.ImageSmallCol1Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    //Scale 140 %
                    tileImage.ImageSmallCol1Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    //Scale 180 %
                    tileImage.ImageSmallCol1Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    //Scale 80 %
                    tileImage.ImageSmallCol1Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    // Loads the same files as the column 1 slot. Each New Drawing.Bitmap reads the
                    // file again and makes a separate object.
                    tileImage.ImageSmallCol2Row1.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    //Scale 100 %
                    tileImage.ImageSmallCol2Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    //Scale 140 %
                    tileImage.ImageSmallCol2Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    //Scale 180 %
                    tileImage.ImageSmallCol2Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    //Scale 80 %
                    tileImage.ImageSmallCol2Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    tileImage.ImageSmallCol3Row1.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    //Scale 100 %
                    tileImage.ImageSmallCol3Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    //Scale 140 %
                    tileImage.ImageSmallCol3Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    //Scale 180 %
                    tileImage.ImageSmallCol3Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    //Scale 80 %
                    tileImage.ImageSmallCol3Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    // Column 4 is the last small slot filled here. No other small slots of this layout
                    // are set in this method.
                    tileImage.ImageSmallCol4Row1.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    //Scale 100 %
                    tileImage.ImageSmallCol4Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    //Scale 140 %
                    tileImage.ImageSmallCol4Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    //Scale 180 %
                    tileImage.ImageSmallCol4Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    //Scale 80 %
                    tileImage.ImageSmallCol4Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    // Assigned after 25 bitmap loads: 5 for ImageMain plus 4 small slots x 5. Any one
                    // failing leaves f without content.
                    f.Content = tileImage;
    
                // List layouts 01 to 04 differ only in their layout class. Each fills Image1, Image2
                // and Image3 with the same 40 pixel set.
                    }
                    break;
                case @"SmallImagesAndTextList01":
                    {
                    // The 40 pixel base follows the same factors at 140% and 80%: 40 x 1.4 = 56 and 40
                    // x 0.8 = 32.
                    var tileImage = new TileLargeSmallImagesAndTextList01();
    
                    //We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                    //In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                    tileImage.Image1.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
    
                    //Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                    //set the settings to set how user gets to your image set
                    //Scale 100 %
                    tileImage.Image1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    //Scale 140 %
                    tileImage.Image1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    //Scale 180 %
                    tileImage.Image1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    //Scale 80 %
                    tileImage.Image1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    //We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                    //In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                    tileImage.Image2.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
    
                    //Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                    //set the settings to set how user gets to your image set
                    //Scale 100 %
                    tileImage.Image2.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    //Scale 140 %
                    tileImage.Image2.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    //Scale 180 %
                    tileImage.Image2.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    //Scale 80 %
                    tileImage.Image2.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    //We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                    //In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                    tileImage.Image3.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
    
                    //Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                    //set the settings to set how user gets to your image set
                    //Scale 100 %
                    tileImage.Image3.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    //Scale 140 %
                    tileImage.Image3.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    //Scale 180 %
                    tileImage.Image3.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    //Scale 80 %
                    tileImage.Image3.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    // Assigned after 15 bitmap loads, 3 slots x 5 each.
                    f.Content = tileImage;
    
                // Same three-slot, five-file pattern as SmallImagesAndTextList01. Only the layout
                // class differs.
                    }
                    break;
                case @"SmallImagesAndTextList02":
                    {
                    // Image1 to Image3 load identical files, so changing one slot's image means
                    // changing its five lines together.
                    var tileImage = new TileLargeSmallImagesAndTextList02();
    
                    //We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                    //In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                    tileImage.Image1.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
    
                    //Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                    //set the settings to set how user gets to your image set
                    //Scale 100 %
                    tileImage.Image1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    //Scale 140 %
                    tileImage.Image1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    //Scale 180 %
                    tileImage.Image1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    //Scale 80 %
                    tileImage.Image1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    //We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                    //In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                    tileImage.Image2.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
    
                    //Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                    //set the settings to set how user gets to your image set
                    //Scale 100 %
                    tileImage.Image2.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    //Scale 140 %
                    tileImage.Image2.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    //Scale 180 %
                    tileImage.Image2.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    //Scale 80 %
                    tileImage.Image2.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    //We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                    //In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                    tileImage.Image3.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
    
                    //Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                    //set the settings to set how user gets to your image set
                    //Scale 100 %
                    tileImage.Image3.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    //Scale 140 %
                    tileImage.Image3.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    //Scale 180 %
                    tileImage.Image3.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    //Scale 80 %
                    tileImage.Image3.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    // Assigned last, after all 15 loads, as in the other list cases.
                    f.Content = tileImage;
    
                // Same three-slot, five-file pattern as SmallImagesAndTextList01.
                    }
                    break;
                case @"SmallImagesAndTextList03":
                    {
                    var tileImage = new TileLargeSmallImagesAndTextList03();
    
                    //We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                    //In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                    tileImage.Image1.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
    
                    //Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                    //set the settings to set how user gets to your image set
                    //Scale 100 %
                    tileImage.Image1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    //Scale 140 %
                    tileImage.Image1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    //Scale 180 %
                    tileImage.Image1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    //Scale 80 %
                    tileImage.Image1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    //We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                    //In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                    tileImage.Image2.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
    
                    //Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                    //set the settings to set how user gets to your image set
                    //Scale 100 %
                    tileImage.Image2.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    //Scale 140 %
                    tileImage.Image2.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    //Scale 180 %
                    tileImage.Image2.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    //Scale 80 %
                    tileImage.Image2.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    //We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                    //In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                    tileImage.Image3.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
    
                    //Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                    //set the settings to set how user gets to your image set
                    //Scale 100 %
                    tileImage.Image3.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    //Scale 140 %
                    tileImage.Image3.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    //Scale 180 %
                    tileImage.Image3.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    //Scale 80 %
                    tileImage.Image3.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    // Assigned only after all three slots have loaded.
                    f.Content = tileImage;
    
                // Same three-slot, five-file pattern as SmallImagesAndTextList01.
                    }
                    break;
                case @"SmallImagesAndTextList04":
                    {
                    var tileImage = new TileLargeSmallImagesAndTextList04();
    
                    //We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                    //In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                    tileImage.Image1.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
    
                    //Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                    //set the settings to set how user gets to your image set
                    //Scale 100 %
                    tileImage.Image1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    //Scale 140 %
                    tileImage.Image1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    //Scale 180 %
                    tileImage.Image1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    //Scale 80 %
                    tileImage.Image1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    //We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                    //In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                    tileImage.Image2.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
    
                    //Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                    //set the settings to set how user gets to your image set
                    //Scale 100 %
                    tileImage.Image2.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    //Scale 140 %
                    tileImage.Image2.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    //Scale 180 %
                    tileImage.Image2.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    //Scale 80 %
                    tileImage.Image2.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    //We usually want to handle tile knowing that tile will be rescaled due to windows scaling options or because user has resized form
                    //In this case use multi resolution calls and handle case where tiles are all equally at 100% scale
                    tileImage.Image3.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
    
                    //Specify the images to use at each scale so tiles are sharp and don't have to be rescaled on the fly, if it contains text don't forget to
                    //set the settings to set how user gets to your image set
                    //Scale 100 %
                    tileImage.Image3.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    //Scale 140 %
                    tileImage.Image3.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    //Scale 180 %
                    tileImage.Image3.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    //Scale 80 %
                    tileImage.Image3.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    // Assigned only after all three slots have loaded.
                    f.Content = tileImage;
    
                // The text layouts load no images and set no text here, so they show what a new layout
                // object starts with. These cases cannot fail on a missing file.
                    }
                    break;
                case @"Text01":
                    {
                    // The variable has the same name as its type. The As New clause still names the
                    // type, so renaming the variable changes nothing else.
                    var TileLargeText01 = new TileLargeText01();
    
                    f.Content = TileLargeText01;
    
                    }
                    break;
                case @"Text02":
                    {
                    var TileLargeText02 = new TileLargeText02();
    
                    f.Content = TileLargeText02;
    
                    }
                    break;
                case @"Text03":
                    {
                    var TileLargeText03 = new TileLargeText03();
    
                    f.Content = TileLargeText03;
    
                    }
                    break;
                case @"Text04":
                    {
                    var TileLargeText04 = new TileLargeText04();
    
                    f.Content = TileLargeText04;
    
                    }
                    break;
                case @"Text05":
                    {
                    var TileLargeText05 = new TileLargeText05();
    
                    f.Content = TileLargeText05;
    
                    }
                    break;
                case @"Text06":
                    {
                    var TileLargeText06 = new TileLargeText06();
    
                    f.Content = TileLargeText06;
    
                    }
                    break;
                case @"Text07":
                    {
                    var TileLargeText07 = new TileLargeText07();
    
                    f.Content = TileLargeText07;
    
                    }
                    break;
                case @"Text08":
                    {
                    var TileLargeText08 = new TileLargeText08();
    
                    f.Content = TileLargeText08;
    
                // null and an empty string match no case and end up here, as does any unknown name.
                // The frame added above stays in LargeFrames with no Content set by this method.
                    }
                    break;
                default:
                    {
    
                }
                break;
            }
    
    
    
        }
    
        public void AddMediumTile(string tileString)
        {
            InitializeLiveTileViews(_tileGroup, @"Medium");
    
            LiveTileFrameMedium _mediumFrame = _tileView.MediumFrames.Add();
    
            // A value with no matching Case leaves the frame just added without content.
            switch (ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString())
            {
                case @"TileMediumText01":
                    {
                    var _tileText01 = new TileMediumText01();
                    _mediumFrame.Content = _tileText01;
                    }
                    break;
                case @"TileMediumText02":
                    {
                    var _tileText02 = new TileMediumText02();
                    _mediumFrame.Content = _tileText02;
                    }
                    break;
                case @"TileMediumText03":
                    {
                    var _tileText03 = new TileMediumText03();
                    _mediumFrame.Content = _tileText03;
                    }
                    break;
                case @"TileMediumText04":
                    {
                    var _tileText04 = new TileMediumText04();
                    _mediumFrame.Content = _tileText04;
                    }
                    break;
                case @"TileMediumBlock":
                    {
                    var _tileBlock = new TileMediumBlock();
                    _mediumFrame.Content = _tileBlock;
    
                    }
                    break;
                case @"TileMediumImage":
                    {
                    var _tileImage = new TileMediumImage();
                    // Relative paths resolve against the working directory; a missing file makes New
                    // Bitmap throw.
                    ((MultiResolutionTileImageSet)_tileImage.Image).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Medium_Tile_01_150x150.png");
                    _tileImage.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Medium_Tile_01_150x150.png");
                    // Each file is the 150-pixel base times its scale: 150 × 1.4 = 210, 150 × 1.8 =
                    // 270, 150 × 0.8 = 120.
                    _tileImage.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Medium_Tile_01_210x210.png");
                    _tileImage.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Medium_Tile_01_270x270.png");
                    _tileImage.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Medium_Tile_01_120x120.png");
                    _mediumFrame.Content = _tileImage;
    
                }
                break;
            }
    
            AddSmallImages(_mediumTile, SmallImageName01);
    
            // Stripping the prefix turns "TileMediumText01" into "Text01" and "TileMediumBlock" into
            // "Block", so the wide and large frames get the same template suffix.
            AddWideFrame(ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString().Replace(@"TileMedium", @""));
            AddLargeFrame(ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString().Replace(@"TileMedium", @""));
        }
    
        /// <summary>
        /// Builds the wide tile for the layout chosen in the combo, with images at each scale where the
        /// layout uses them. It then adds small images and the medium and large frames for the same
        /// layout.
        /// </summary>
        public void AddWideTile(string tileString)
        {
    
            InitializeLiveTileViews(_tileGroup, @"Wide");
    
            // The frame is added to WideFrames before its content is built, so it is already in the
            // view whether or not a case below assigns content.
            LiveTileFrameWide wideTile = this._tileView.WideFrames.Add();
    
            // The layout comes from the combo's selected DataValue, so an item must be selected first.
            // With none selected, SelectedItem is null and this line throws. There is no default case,
            // so a value that matches no case leaves the wide frame without content.
            switch (this.ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString())
            {
    
                // The text-only and block layouts, from here through TileWideBlockAndText02, set no
                // images. Only the content object is created and assigned.
                case @"TileWideText01":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideText01 wideText01 = new Infragistics.Win.UltraWinLiveTileView.TileWideText01();
                    wideTile.Content = wideText01;
    
                    }
                    break;
                case @"TileWideText02":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideText02 wideText02 = new Infragistics.Win.UltraWinLiveTileView.TileWideText02();
                    wideTile.Content = wideText02;
    
                    }
                    break;
                case @"TileWideText03":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideText03 wideText03 = new Infragistics.Win.UltraWinLiveTileView.TileWideText03();
                    wideTile.Content = wideText03;
    
                    }
                    break;
                case @"TileWideText04":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideText04 wideText04 = new Infragistics.Win.UltraWinLiveTileView.TileWideText04();
                    wideTile.Content = wideText04;
    
                    }
                    break;
                case @"TileWideText05":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideText05 wideText05 = new Infragistics.Win.UltraWinLiveTileView.TileWideText05();
                    wideTile.Content = wideText05;
    
                    }
                    break;
                case @"TileWideText06":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideText06 wideText06 = new Infragistics.Win.UltraWinLiveTileView.TileWideText06();
                    wideTile.Content = wideText06;
    
                    }
                    break;
                case @"TileWideText07":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideText07 wideText07 = new Infragistics.Win.UltraWinLiveTileView.TileWideText07();
                    wideTile.Content = wideText07;
    
                    }
                    break;
                case @"TileWideText08":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideText08 wideText08 = new Infragistics.Win.UltraWinLiveTileView.TileWideText08();
                    wideTile.Content = wideText08;
    
                    }
                    break;
                case @"TileWideText09":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideText09 wideText09 = new Infragistics.Win.UltraWinLiveTileView.TileWideText09();
                    wideTile.Content = wideText09;
    
                    }
                    break;
                case @"TileWideText10":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideText10 wideText10 = new Infragistics.Win.UltraWinLiveTileView.TileWideText10();
                    wideTile.Content = wideText10;
    
                    }
                    break;
                case @"TileWideText11":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideText11 wideText11 = new Infragistics.Win.UltraWinLiveTileView.TileWideText11();
                    wideTile.Content = wideText11;
    
                // Each path is relative to the process working directory, three levels up. From a
                // bin\Debug output folder, that is the folder holding the project folder. New Bitmap
                // throws if the file is missing, and it keeps the file open while the bitmap lives.
                // Every call loads its own bitmap, even when it reads the same file.
                    }
                    break;
                case @"TileWideImage":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideImage wideImage01 = new Infragistics.Win.UltraWinLiveTileView.TileWideImage();
    
                    // Each file name carries its pixel size for that scale. The 310x150 base times 1.4
                    // gives 434x210, times 1.8 gives 558x270, and times 0.8 gives 248x120.
                    // AllResolutions takes the same 100% file as Scale100Percent.
                    wideImage01.Image.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_310x150.png");
                    wideImage01.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_310x150.png");
                    wideImage01.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_434x210.png");
                    wideImage01.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_558x270.png");
                    wideImage01.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_248x120.png");
    
                    wideTile.Content = wideImage01;
    
                    }
                    break;
                case @"TileWideImageCollection":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideImageCollection wideImageCol01 = new Infragistics.Win.UltraWinLiveTileView.TileWideImageCollection();
    
                    // The main image uses the same wide files, at the same scales, as TileWideImage.
                    wideImageCol01.ImageMain.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_310x150.png");
                    wideImageCol01.ImageMain.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_310x150.png");
                    wideImageCol01.ImageMain.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_434x210.png");
                    wideImageCol01.ImageMain.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_558x270.png");
                    wideImageCol01.ImageMain.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_248x120.png");
    
                    // The 75x75 small image follows the same scaling: 105x105 at 140%, 135x135 at 180%
                    // and 60x60 at 80%. All four grid slots, columns 1 and 2 by rows 1 and 2, get the
                    // same picture.
                    wideImageCol01.ImageSmallCol1Row1.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    wideImageCol01.ImageSmallCol1Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    wideImageCol01.ImageSmallCol1Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    wideImageCol01.ImageSmallCol1Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    wideImageCol01.ImageSmallCol1Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    wideImageCol01.ImageSmallCol1Row2.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    wideImageCol01.ImageSmallCol1Row2.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    wideImageCol01.ImageSmallCol1Row2.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    wideImageCol01.ImageSmallCol1Row2.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    wideImageCol01.ImageSmallCol1Row2.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    wideImageCol01.ImageSmallCol2Row1.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    wideImageCol01.ImageSmallCol2Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    wideImageCol01.ImageSmallCol2Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    wideImageCol01.ImageSmallCol2Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    wideImageCol01.ImageSmallCol2Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    wideImageCol01.ImageSmallCol2Row2.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    wideImageCol01.ImageSmallCol2Row2.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    wideImageCol01.ImageSmallCol2Row2.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    wideImageCol01.ImageSmallCol2Row2.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    wideImageCol01.ImageSmallCol2Row2.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    wideTile.Content = wideImageCol01;
    
                    }
                    break;
                case @"TileWideImageAndText01":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideImageAndText01 wideImageText = new Infragistics.Win.UltraWinLiveTileView.TileWideImageAndText01();
    
                    wideImageText.Image.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_310x150.png");
                    wideImageText.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_310x150.png");
                    wideImageText.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_434x210.png");
                    wideImageText.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_558x270.png");
                    wideImageText.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_248x120.png");
    
                    wideTile.Content = wideImageText;
    
                    }
                    break;
                case @"TileWideImageAndText02":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideImageAndText02 wideImageText = new Infragistics.Win.UltraWinLiveTileView.TileWideImageAndText02();
    
                    wideImageText.Image.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_310x150.png");
                    wideImageText.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_310x150.png");
                    wideImageText.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_434x210.png");
                    wideImageText.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_558x270.png");
                    wideImageText.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Wide_Tile_01_248x120.png");
    
                    wideTile.Content = wideImageText;
    
                    }
                    break;
                case @"TileWideBlockAndText01":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideBlockAndText01 wideBlockText = new Infragistics.Win.UltraWinLiveTileView.TileWideBlockAndText01();
    
                    wideTile.Content = wideBlockText;
    
                    }
                    break;
                case @"TileWideBlockAndText02":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideBlockAndText02 wideBlockText = new Infragistics.Win.UltraWinLiveTileView.TileWideBlockAndText02();
    
                    wideTile.Content = wideBlockText;
    
                // The SmallImageAndText layouts put the 75x75 small image, not a wide one, inside the
                // wide tile. They use the same scale files as the collection's small slots.
                    }
                    break;
                case @"TileWideSmallImageAndText01":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText01 wideImageText = new Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText01();
    
                    wideImageText.Image.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    wideImageText.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    wideImageText.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    wideImageText.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    wideImageText.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    wideTile.Content = wideImageText;
    
                    }
                    break;
                case @"TileWideSmallImageAndText02":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText02 wideImageText = new Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText02();
    
                    wideImageText.Image.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    wideImageText.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    wideImageText.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    wideImageText.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    wideImageText.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    wideTile.Content = wideImageText;
    
                    }
                    break;
                case @"TileWideSmallImageAndText03":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText03 wideImageText = new Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText03();
    
                    wideImageText.Image.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    wideImageText.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    wideImageText.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    wideImageText.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    wideImageText.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    wideTile.Content = wideImageText;
    
                    }
                    break;
                case @"TileWideSmallImageAndText04":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText04 wideImageText = new Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText04();
    
                    wideImageText.Image.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    wideImageText.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    wideImageText.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    wideImageText.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    wideImageText.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    wideTile.Content = wideImageText;
    
                    }
                    break;
                case @"TileWideSmallImageAndText05":
                    {
                    Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText05 wideImageText = new Infragistics.Win.UltraWinLiveTileView.TileWideSmallImageAndText05();
    
                    wideImageText.Image.AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    wideImageText.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    wideImageText.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    wideImageText.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    wideImageText.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    wideTile.Content = wideImageText;
    
                }
                break;
            }
    
            // This runs after the Select for every layout, including the text-only and block ones.
            AddSmallImages(this._wideTile, SmallImageName01);
    
            // Removing the prefix turns the wide layout name into the name passed on. For example,
            // "TileWideText01" becomes "Text01" and "TileWideImageAndText02" becomes "ImageAndText02".
            // Replace removes every occurrence, so a value should hold "TileWide" only as its prefix.
            AddMediumFrame(this.ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString().Replace(@"TileWide", @""));
    
            // The large frame gets the same stripped name as the medium frame, so both follow the
            // selected wide layout.
            AddLargeFrame(this.ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString().Replace(@"TileWide", @""));
    
        }
    
        /// <summary>
        /// Adds one large frame whose template is chosen by the drop-down's selected DataValue and
        /// filled with sample images where the template has them. It then adds small images and a
        /// medium and a wide frame named from the same selection.
        /// </summary>
        public void AddLargeTile(string tileString)
        {
    
    
            // Runs before LargeFrames.Add, so anything it sets up is in place before the new frame
            // exists.
            this.InitializeLiveTileViews(_tileGroup, @"Large");
    
            // Get the resizable LargeTile container from the LargeFrames collection.
            LiveTileFrameLarge liveTile = this._tileView.LargeFrames.Add();
    
            // Reading DataValue on a null SelectedItem, or calling ToString on a null DataValue,
            // throws here. That happens after the large frame was already added above. A value that
            // matches no Case leaves that frame with no Content, and the small-image, medium and wide
            // steps after End Select still run.
            switch (ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString())
            {
    
                // Each Case declares its own local. A Dim inside a Case block is scoped to that block,
                // so reusing tileContent or _tile across Cases does not clash.
                case @"TileLargeBlockAndText01":
                    {
    
                    // Only the content object is created here. No image set is filled for this
                    // template, unlike TileLargeBlockAndText02.
                    var tileContent = new TileLargeBlockAndText01();
    
                    // In every Case, Content is assigned once, after any images for that template are
                    // set.
                    liveTile.Content = tileContent;
    
                    }
                    break;
                case @"TileLargeBlockAndText02":
                    {
    
                    var tileContent = new TileLargeBlockAndText02();
    
                    // CType throws InvalidCastException if Image does not hold a
                    // MultiResolutionTileImageSet. The paths are relative to the process's current
                    // directory, not the executable's folder. The Bitmap constructor throws when a
                    // file is missing, which stops the method partway with the large frame already
                    // added and only some images set. A Bitmap loaded from a file keeps that file
                    // locked while the Bitmap is alive.
                    ((MultiResolutionTileImageSet)tileContent.Image).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    // Scale100Percent loads the same file as AllResolutions. Each New Bitmap decodes
                    // the file again, so the two hold separate Bitmap objects.
                    tileContent.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    // The per-scale files follow the 310 base: 310 × 1.4 = 434, 310 × 1.8 = 558 and
                    // 310 × 0.8 = 248. Replacing the base image means supplying all four sizes.
                    tileContent.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_434x434.png");
                    tileContent.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_558x558.png");
                    tileContent.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_248x248.png");
    
                    liveTile.Content = tileContent;
    
                    }
                    break;
                case @"TileLargeImage":
                    {
    
                    var tileContent = new TileLargeImage();
    
                    // This uses the same image sequence as the TileLargeBlockAndText02 branch. The
                    // image-only, ImageAndText and TextOverlay Cases repeat it line for line, so a
                    // change of base image has to be made in every one of them.
                    ((MultiResolutionTileImageSet)tileContent.Image).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    tileContent.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    tileContent.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_434x434.png");
                    tileContent.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_558x558.png");
                    tileContent.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_248x248.png");
    
                    liveTile.Content = tileContent;
    
                    }
                    break;
                case @"TileLargeImageAndText01":
                    {
    
                    var tileContent = new TileLargeImageAndText01();
    
                    ((MultiResolutionTileImageSet)tileContent.Image).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    tileContent.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    tileContent.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_434x434.png");
                    tileContent.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_558x558.png");
                    tileContent.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_248x248.png");
    
                    liveTile.Content = tileContent;
    
                    }
                    break;
                case @"TileLargeImageAndText02":
                    {
    
                    var tileContent = new TileLargeImageAndText02();
    
                    ((MultiResolutionTileImageSet)tileContent.Image).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    tileContent.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    tileContent.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_434x434.png");
                    tileContent.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_558x558.png");
                    tileContent.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_248x248.png");
    
                    liveTile.Content = tileContent;
    
                    }
                    break;
                case @"TileLargeImageAndTextOverlay01":
                    {
    
                    var tileContent = new TileLargeImageAndTextOverlay01();
    
                    ((MultiResolutionTileImageSet)tileContent.Image).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    tileContent.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    tileContent.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_434x434.png");
                    tileContent.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_558x558.png");
                    tileContent.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_248x248.png");
    
                    liveTile.Content = tileContent;
    
                    }
                    break;
                case @"TileLargeImageAndTextOverlay02":
                    {
    
                    var tileContent = new TileLargeImageAndTextOverlay02();
    
                    ((MultiResolutionTileImageSet)tileContent.Image).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    tileContent.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    tileContent.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_434x434.png");
                    tileContent.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_558x558.png");
                    tileContent.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_248x248.png");
    
                    liveTile.Content = tileContent;
    
                    }
                    break;
                case @"TileLargeImageAndTextOverlay03":
                    {
    
                    var tileContent = new TileLargeImageAndTextOverlay03();
    
                    ((MultiResolutionTileImageSet)tileContent.Image).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    tileContent.Image.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    tileContent.Image.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_434x434.png");
                    tileContent.Image.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_558x558.png");
                    tileContent.Image.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_248x248.png");
    
                    liveTile.Content = tileContent;
    
                    }
                    break;
                case @"TileLargeImageCollection":
                    {
    
                    var tileContent = new TileLargeImageCollection();
    
                    // Collection templates take a main image at the large sizes and four small images
                    // across row 1.
                    ((MultiResolutionTileImageSet)tileContent.ImageMain).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    tileContent.ImageMain.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    tileContent.ImageMain.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_434x434.png");
                    tileContent.ImageMain.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_558x558.png");
                    tileContent.ImageMain.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_248x248.png");
    
                    // The Small_Tile_01 sizes scale from 75: 75 × 1.4 = 105, 75 × 1.8 = 135 and 75 ×
                    // 0.8 = 60. All four columns of row 1 load the same files, each into its own
                    // Bitmap.
                    ((MultiResolutionTileImageSet)tileContent.ImageSmallCol1Row1).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    tileContent.ImageSmallCol1Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    tileContent.ImageSmallCol1Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    tileContent.ImageSmallCol1Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    tileContent.ImageSmallCol1Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    ((MultiResolutionTileImageSet)tileContent.ImageSmallCol2Row1).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    tileContent.ImageSmallCol2Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    tileContent.ImageSmallCol2Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    tileContent.ImageSmallCol2Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    tileContent.ImageSmallCol2Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    ((MultiResolutionTileImageSet)tileContent.ImageSmallCol3Row1).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    tileContent.ImageSmallCol3Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    tileContent.ImageSmallCol3Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    tileContent.ImageSmallCol3Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    tileContent.ImageSmallCol3Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    ((MultiResolutionTileImageSet)tileContent.ImageSmallCol4Row1).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    tileContent.ImageSmallCol4Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    tileContent.ImageSmallCol4Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    tileContent.ImageSmallCol4Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    tileContent.ImageSmallCol4Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    liveTile.Content = tileContent;
    
                    }
                    break;
                case @"TileLargeImageCollectionAndText01":
                    {
    
                    // This is the same fill as TileLargeImageCollection, under the local name _tile.
                    // TileLargeImageCollectionAndText02 repeats it again.
                    var _tile = new TileLargeImageCollectionAndText01();
    
                    ((MultiResolutionTileImageSet)_tile.ImageMain).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    _tile.ImageMain.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    _tile.ImageMain.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_434x434.png");
                    _tile.ImageMain.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_558x558.png");
                    _tile.ImageMain.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_248x248.png");
    
                    ((MultiResolutionTileImageSet)_tile.ImageSmallCol1Row1).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    _tile.ImageSmallCol1Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    _tile.ImageSmallCol1Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    _tile.ImageSmallCol1Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    _tile.ImageSmallCol1Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    ((MultiResolutionTileImageSet)_tile.ImageSmallCol2Row1).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    _tile.ImageSmallCol2Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    _tile.ImageSmallCol2Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    _tile.ImageSmallCol2Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    _tile.ImageSmallCol2Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    ((MultiResolutionTileImageSet)_tile.ImageSmallCol3Row1).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    _tile.ImageSmallCol3Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    _tile.ImageSmallCol3Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    _tile.ImageSmallCol3Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    _tile.ImageSmallCol3Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    ((MultiResolutionTileImageSet)_tile.ImageSmallCol4Row1).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    _tile.ImageSmallCol4Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    _tile.ImageSmallCol4Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    _tile.ImageSmallCol4Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    _tile.ImageSmallCol4Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    liveTile.Content = _tile;
    
                    }
                    break;
                case @"TileLargeImageCollectionAndText02":
                    {
    
                    var _tile = new TileLargeImageCollectionAndText02();
    
                    ((MultiResolutionTileImageSet)_tile.ImageMain).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    _tile.ImageMain.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_310x310.png");
                    _tile.ImageMain.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_434x434.png");
                    _tile.ImageMain.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_558x558.png");
                    _tile.ImageMain.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Large_Tile_01_248x248.png");
    
                    ((MultiResolutionTileImageSet)_tile.ImageSmallCol1Row1).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    _tile.ImageSmallCol1Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    _tile.ImageSmallCol1Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    _tile.ImageSmallCol1Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    _tile.ImageSmallCol1Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    ((MultiResolutionTileImageSet)_tile.ImageSmallCol2Row1).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    _tile.ImageSmallCol2Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    _tile.ImageSmallCol2Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    _tile.ImageSmallCol2Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    _tile.ImageSmallCol2Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    ((MultiResolutionTileImageSet)_tile.ImageSmallCol3Row1).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    _tile.ImageSmallCol3Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    _tile.ImageSmallCol3Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    _tile.ImageSmallCol3Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    _tile.ImageSmallCol3Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    ((MultiResolutionTileImageSet)_tile.ImageSmallCol4Row1).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    _tile.ImageSmallCol4Row1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_75x75.png");
                    _tile.ImageSmallCol4Row1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_105x105.png");
                    _tile.ImageSmallCol4Row1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_135x135.png");
                    _tile.ImageSmallCol4Row1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_01_60x60.png");
    
                    liveTile.Content = _tile;
    
                    }
                    break;
                case @"TileLargeSmallImagesAndTextList01":
                    {
    
                    var _tile = new TileLargeSmallImagesAndTextList01();
    
                    // List templates take three small images from the Small_Tile_02 set, based on 40:
                    // 40 × 1.4 = 56 and 40 × 0.8 = 32. The same block repeats for List02 through
                    // List04, so a change of file has to be made in each.
                    ((MultiResolutionTileImageSet)_tile.Image1).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    _tile.Image1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    _tile.Image1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    ((MultiResolutionTileImageSet)_tile.Image2).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image2.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image2.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    _tile.Image2.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    _tile.Image2.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    ((MultiResolutionTileImageSet)_tile.Image3).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image3.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image3.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    _tile.Image3.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    _tile.Image3.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    liveTile.Content = _tile;
    
                    }
                    break;
                case @"TileLargeSmallImagesAndTextList02":
                    {
    
                    var _tile = new TileLargeSmallImagesAndTextList02();
    
                    ((MultiResolutionTileImageSet)_tile.Image1).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    _tile.Image1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    _tile.Image1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    ((MultiResolutionTileImageSet)_tile.Image2).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image2.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image2.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    _tile.Image2.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    _tile.Image2.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    ((MultiResolutionTileImageSet)_tile.Image3).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image3.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image3.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    _tile.Image3.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    _tile.Image3.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    liveTile.Content = _tile;
    
                    }
                    break;
                case @"TileLargeSmallImagesAndTextList03":
                    {
    
                    var _tile = new TileLargeSmallImagesAndTextList03();
    
                    ((MultiResolutionTileImageSet)_tile.Image1).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    _tile.Image1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    _tile.Image1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    ((MultiResolutionTileImageSet)_tile.Image2).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image2.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image2.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    _tile.Image2.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    _tile.Image2.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    ((MultiResolutionTileImageSet)_tile.Image3).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image3.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image3.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    _tile.Image3.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    _tile.Image3.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    liveTile.Content = _tile;
    
                    }
                    break;
                case @"TileLargeSmallImagesAndTextList04":
                    {
    
                    var _tile = new TileLargeSmallImagesAndTextList04();
    
                    ((MultiResolutionTileImageSet)_tile.Image1).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image1.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image1.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    _tile.Image1.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    _tile.Image1.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    ((MultiResolutionTileImageSet)_tile.Image2).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image2.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image2.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    _tile.Image2.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    _tile.Image2.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    ((MultiResolutionTileImageSet)_tile.Image3).AllResolutions.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image3.Scale100Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_40x40.png");
                    _tile.Image3.Scale140Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_56x56.png");
                    _tile.Image3.Scale180Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_72x72.png");
                    _tile.Image3.Scale80Percent.Image = new Bitmap(@"..\..\..\Images\Small_Tile_02_32x32.png");
    
                    liveTile.Content = _tile;
    
                // Text-only templates need no image, so the new content is assigned as soon as it is
                // created.
                    }
                    break;
                case @"TileLargeText01":
                    {
    
                    var _tile = new TileLargeText01();
    
                    liveTile.Content = _tile;
    
                    }
                    break;
                case @"TileLargeText02":
                    {
    
                    var _tile = new TileLargeText02();
    
                    liveTile.Content = _tile;
    
                    }
                    break;
                case @"TileLargeText03":
                    {
    
                    var _tile = new TileLargeText03();
    
                    liveTile.Content = _tile;
    
                    }
                    break;
                case @"TileLargeText04":
                    {
    
                    var _tile = new TileLargeText04();
    
                    liveTile.Content = _tile;
    
                    }
                    break;
                case @"TileLargeText05":
                    {
    
                    var _tile = new TileLargeText05();
    
                    liveTile.Content = _tile;
    
                    }
                    break;
                case @"TileLargeText06":
                    {
    
                    var _tile = new TileLargeText06();
    
                    liveTile.Content = _tile;
    
                    }
                    break;
                case @"TileLargeText07":
                    {
    
                    var _tile = new TileLargeText07();
    
                    liveTile.Content = _tile;
    
                    }
                    break;
                case @"TileLargeText08":
                    {
    
                    var _tile = new TileLargeText08();
    
                    liveTile.Content = _tile;
    
                    }
                    break;
                case @"TileLargeTextList01":
                    {
    
                    var _tile = new TileLargeTextList01();
    
                    liveTile.Content = _tile;
    
                    }
                    break;
                case @"TileLargeTextList02":
                    {
    
                    var _tile = new TileLargeTextList02();
    
                    liveTile.Content = _tile;
    
                    }
                    break;
                case @"TileLargeTextList03":
                    {
    
                    var _tile = new TileLargeTextList03();
    
                    liveTile.Content = _tile;
    
                }
                break;
            }
    
            //add images to small columns and rows
            this.AddSmallImages(_largeTile, SmallImageName01);
    
            //add a medium and a wide tile
            this.AddMediumFrame(ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString().Replace(@"TileLarge", @""));
            // Removing "TileLarge" turns the selected value into the suffix passed to both the medium
            // frame above and the wide frame here. For example, "TileLargeImageAndText01" becomes
            // "ImageAndText01" and "TileLargeText05" becomes "Text05". Replace removes every
            // occurrence, not only a leading one. These calls run even when no Case matched.
            this.AddWideFrame(ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString().Replace(@"TileLarge", @""));
    
        }
    }
}
