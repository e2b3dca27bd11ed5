/*
 * Builds a tile-dashboard demo form. On load it fills a named group with small static tiles and
 * animated live tiles. Buttons and combo boxes then add or remove groups and tiles, change the
 * resolution scale, and add medium, wide or large tiles. Tile clicks are dispatched by tile key:
 * some start a process for a web address, one swaps the photo tile's images back and forth, and
 * one hides the tile view and runs a PictureBox slideshow on a DispatcherTimer until the back
 * button stops it. The fields _tileGroup and _grpCount carry the target group and group count
 * between handlers, and the add and remove group handlers update both.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using System.Diagnostics;
using System.Drawing;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.Touch;
using Infragistics.Win.UltraWinLiveTileView;
using System.Windows.Threading;
using System.Globalization;

namespace LiveTileViewCS
{
    public partial class Form1 : System.Windows.Forms.Form
    {
        #region Constants

        /// <summary>
        /// Relative to the process working directory, three folders up; every Bitmap in this form
        /// is loaded from here, so moving the executable or the image folder makes those loads
        /// fail.
        /// </summary>
        private const string ImagePath          = @"..\..\..\Images\";
        private const string ImageExt           = @".png";
        private const string SmallImageName01   = "Small_Tile_01_";
        private const string SmallImageName02   = "Small_Tile_02_";
        private const string MediumImageName    = "Medium_Tile_01_";
        private const string WideImageName      = "Wide_Tile_01_";
        private const string LargeImageName     = "Large_Tile_01_";
        
        //Four Large Tile Collections of images
        private const string Picture1LargeCollection = "Picture1-Large-558";
        private const string Picture2LargeCollection = "Picture2-Large-558";
        private const string Picture3LargeCollection = "Picture3-Large-558";
        private const string Picture4LargeCollection = "Picture4-Large-558";

        //Five Wide Tile Collections of images
        private const string Picture1WideCollection = "nyc1-Large-558";
        private const string Picture2WideCollection = "nyc2-Large-558";
        private const string Picture3WideCollection = "nyc3-Large-558";
        private const string Picture4WideCollection = "nyc4-Large-558";
        private const string Picture5WideCollection = "nyc5-Large-558";

        //Constants Weather Tile Image Key & Resolutions
        private const string WeatherPicture = "Weather_notext_";
        /// <summary>
        /// Pixel-size suffixes for weather images: square sizes first, wide sizes below. Combined
        /// as WeatherPicture + size + ImageExt, "Weather_notext_" + "150x150" + ".png" names the
        /// background the medium frames load.
        /// </summary>
        private const string Size32X32 = "32x32";
        private const string Size40X40 = "40x40";
        private const string Size56X56 = "56x56";
        private const string Size72X72 = "72x72";
        private const string Size60X60 = "60x60";
        private const string Size75X75 = "75x75";
        private const string Size105X105 = "105x105";
        private const string Size135X135 = "135x135";
        private const string Size120X120 = "120x120";
        private const string Size150X150 = "150x150";
        private const string Size210X210 = "210x210";
        private const string Size270X270 = "270x270";
        private const string Size248X248 = "248x248";
        private const string Size310X310 = "310x310";
        private const string Size434X434 = "434x434";
        private const string Size558X558 = "558x558";

        private const string Size248X120 = "248x120";
        private const string Size310X150 = "310x150";
        private const string Size434X210 = "434x210";
        private const string Size558X270 = "558x270";

        #endregion //Constants

        #region Private Parameters

        /// <summary>
        /// Group that AddStaticTile adds to. It is reassigned on load, on add group and on remove
        /// group, and is null when no groups are left.
        /// </summary>
        private TileGroup           _tileGroup;
        /// <summary>
        /// Kept equal to Groups.Count by the load and remove handlers; the remove handlers use it
        /// to index the last group.
        /// </summary>
        private int                 _grpCount;
        private LiveTileView        _tileView;
        private LiveTile            _mediumTile, _wideTile, _largeTile;
        /// <summary>
        /// Created in Form1Load after AddTileSamples; the selection handler returns early while it
        /// is still null.
        /// </summary>
        private List<LiveTile>      _selectedTiles;
        private DispatcherTimer     _timer;
        private List<Image>         _imagesForPictureBox;
        private PictureBox          _pictureBox;

        /// <summary>
        /// Index of the next slideshow image; TimerTick wraps it back to 0.
        /// </summary>
        private int                 _nextPicture        = 0;
        /// <summary>
        /// Starts at -1 so the first increment in AddInitialLiveTileMedium gives a day offset of 0,
        /// meaning today.
        /// </summary>
        private int                 _dayOfWeek          = -1;
        private Image               _image              = null;
        /// <summary>
        /// Photos tile state: true means the next click installs the single shared picture, false
        /// means it restores the per-scale icons.
        /// </summary>
        private bool                _photoSwitch        = true;

        #endregion //Private Parameters

        #region Controls

        private System.ComponentModel.IContainer components;
        private System.Windows.Forms.SplitContainer splitContainer1;
        private UltraPanel ultraPanel1;
        private UltraButton btnBackToTileView;
        private UltraLiveTileView ultraLiveTileView1;
        private UltraGroupBox ultraGroupBox1;
        private UltraComboEditor ultraComboEditor_TileSelection;
        private UltraComboEditor ultraComboTileResolution;
        private UltraLabel lblTileResolution;
        private UltraLabel lblTypeOfTile;
        private UltraButton btnRemoveLastTile;
        private UltraButton btnAddStaticTile;
        private UltraGroupBox ultraGroupBox2;
        private UltraLabel lblGroupCount;
        private UltraButton btnAddGroup;
        private UltraButton btnRemoveGroup;
        private UltraTouchProvider ultraTouchProvider1;
        private UltraLabel lblSampleDescription;

        #endregion //Controls
        
        #region Constructor

        public Form1()
        {
            InitializeComponent();
        }
        #endregion //Constructor

        #region Form Events

        /// <summary>The Form1Load method, adds the sample tiles and does some initialization</summary>

        private void Form1Load(object sender, EventArgs e)
        {

            // The back button is enabled only while the tile view is hidden, that is, while the
            // slideshow runs.
            btnBackToTileView.Enabled = !ultraLiveTileView1.Visible;
            btnBackToTileView.Appearance.Image = new Bitmap(ImagePath + "Back_Arrow.png");

            lblGroupCount.Appearance.TextHAlign = HAlign.Center;
            lblGroupCount.Appearance.TextVAlign = VAlign.Middle;

            // Runs before _selectedTiles exists, so selection events raised while the samples are
            // added are ignored.
            AddTileSamples();

            _selectedTiles = new List<LiveTile>();

            // Selects the second entry of the resolution combo.
            ultraComboTileResolution.SelectedIndex  = 1;

            _grpCount   = ultraLiveTileView1.Groups.Count;
            lblGroupCount.Text = _grpCount.ToString(CultureInfo.InvariantCulture);
            // Group 0 becomes the target for new static tiles, replacing whatever AddTileSamples
            // left in _tileGroup.
            _tileGroup  = (_grpCount > 0) ? ultraLiveTileView1.Groups[0] : null;

            if (_tileGroup == null)
            { return; }

            //Initialize Group 
            InitializeGroup(_tileGroup);

            //Images for PictureBox
            _imagesForPictureBox = new List<Image>();
        }


        /// <summary>
        /// Event that Handles the Add Group button click. 
        /// </summary>
        /// <param name="sender">Originator of the event</param>
        /// <param name="e">An System.EventArgs that contains the event data.</param>
        /// <remarks>
        /// This method:
        /// 1. Adds a New group to the Control.
        /// 2. Initializes the Group
        /// 3. Sets the Text of the group
        /// 4. Increment the counter for the number of groups
        /// </remarks>

        private void OnAddGroupClick(object sender, EventArgs e)
        {
            
            // The key uses the count before adding and the text uses the incremented counter. With
            // 2 groups this gives key "Group3" and text "Group 3"; the two match only while
            // _grpCount equals Groups.Count.
            _tileGroup  = ultraLiveTileView1.Groups.Add(@"Group" + (ultraLiveTileView1.Groups.Count + 1).ToString(CultureInfo.InvariantCulture));
            _grpCount++;
            
            InitializeGroup(_tileGroup);

            _tileGroup.Text = string.Format(@"Group {0}", _grpCount);

            //Update the Group Count Label
            lblGroupCount.Text = _grpCount.ToString(CultureInfo.InvariantCulture);
        }

        /// <summary>
        /// Event that Handles the Add Tile button click.
        /// </summary>
        /// <param name="sender">Originator of the event</param>
        /// <param name="e">An System.EventArgs that contains the event data.</param>
        /// <remarks>
        /// This method adds a New small Static Tile to the current Group.
        /// </remarks>

        private void OnAddStaticTileClick(object sender, EventArgs e)
        {
            AddStaticTile();
        }

        private void UltraLiveTileView1TileClick(object sender, TileClickEventArgs e)
        {
            if (e.Tile.Key == "Google Chrome")
            {
                // Each browser key opens a fixed web address in the default handler via
                // Process.Start.
                Process.Start("http://www.google.com");
            }
            if (e.Tile.Key == "Internet Explorer")
            {
                Process.Start("http://www.microsoft.com/");
            }
            if (e.Tile.Key == "Firefox")
            {
                Process.Start("http://www.mozilla.org");
            }
            if (e.Tile.Key == "Photos")
            {
                // A tile keyed "Photos" that is not a StaticTile is left unchanged.
                StaticTile tile = e.Tile as StaticTile;

                if (tile == null)
                { return; }

                // When true, one picture is shown at every scale. When false, the per-scale photo
                // icons are put back.
                // Images shown before this click; released once the new ones are in place.
                List<Image> oldImages = new List<Image>
                {
                    tile.DefaultView.Image.Scale100Percent.Image,
                    tile.DefaultView.Image.Scale140Percent.Image,
                    tile.DefaultView.Image.Scale180Percent.Image,
                    tile.DefaultView.Image.Scale80Percent.Image,
                    tile.SmallImage.Scale100Percent.Image,
                    tile.SmallImage.Scale140Percent.Image,
                    tile.SmallImage.Scale180Percent.Image,
                    tile.SmallImage.Scale80Percent.Image
                };

                // True branch: one bitmap fills all eight slots. False branch: eight separate
                // bitmaps, one per scale.
                if (_photoSwitch == true)
                {
                    _image = new Bitmap(ImagePath + "Caribbean-Medium-75.png");
                    tile.DefaultView.Image.Scaling = ImageScaling.Fill;
                    tile.DefaultView.Image.Scale100Percent.Image = _image;
                    tile.DefaultView.Image.Scale140Percent.Image = _image;
                    tile.DefaultView.Image.Scale180Percent.Image = _image;
                    tile.DefaultView.Image.Scale80Percent.Image = _image;

                    tile.SmallImage.Scale100Percent.Image = _image;
                    tile.SmallImage.Scale140Percent.Image = _image;
                    tile.SmallImage.Scale180Percent.Image = _image;
                    tile.SmallImage.Scale80Percent.Image = _image;
                }
                else
                {
                    tile.DefaultView.Image.Scale100Percent.Image = new Bitmap(ImagePath + "photos-75x75.png");
                    tile.DefaultView.Image.Scale140Percent.Image = new Bitmap(ImagePath + "photos-105x105.png");
                    tile.DefaultView.Image.Scale180Percent.Image = new Bitmap(ImagePath + "photos-135x135.png");
                    tile.DefaultView.Image.Scale80Percent.Image = new Bitmap(ImagePath + "photos-60x60.png");

                    tile.SmallImage.Scale100Percent.Image = new Bitmap(ImagePath + "photos-40x40.png");
                    tile.SmallImage.Scale140Percent.Image = new Bitmap(ImagePath + "photos-56x56.png");
                    tile.SmallImage.Scale180Percent.Image = new Bitmap(ImagePath + "photos-72x72.png");
                    tile.SmallImage.Scale80Percent.Image = new Bitmap(ImagePath + "photos-32x32.png");

                }
                // Flipped after the swap, so successive clicks alternate between the two image
                // sets.
                _photoSwitch = !_photoSwitch;

                // Old images are disposed only after the tile holds the new ones. Distinct matters
                // after a true-branch click: the next click finds one bitmap listed eight times
                // and disposes it once.
                foreach (Image oldImage in oldImages.Distinct())
                {
                    if (oldImage != null)
                    { oldImage.Dispose(); }
                }
            }
            if (e.Tile.Key == "LT_Wide_Image_Collection")
            {
                ShowPhotos();
                btnBackToTileView.Enabled = true;
            }
        }

        public void ShowPhotos()
        {
            ultraLiveTileView1.Visible = false;
            // A new PictureBox is made on every call; OnBackToTileViewClick removes it by the name
            // set below and disposes it.
            _pictureBox = new PictureBox();
            
            _pictureBox.Name = "pictureBox";
            _pictureBox.Dock = DockStyle.Fill;

            string[] Pictures = { "nyc-1", "nyc-2", "nyc-3", "nyc-4" };
            // The four images are loaded once into the list that TimerTick cycles through.
            if (_imagesForPictureBox.Count == 0)
            {
                foreach (string picture in Pictures)
                {
                    _image = new Bitmap(ImagePath + picture + ImageExt);
                    _imagesForPictureBox.Add(_image);
                }
            }

            splitContainer1.Panel2.Controls.Add(_pictureBox);

            // The timer and its Tick subscription are created once, so repeated slideshows do not
            // attach TimerTick twice.
            if (_timer == null)
            {
                _timer = new DispatcherTimer();
                _timer.Tick += TimerTick;
            }

            // A zero interval makes the first tick show an image right away; TimerTick then sets
            // the 2-second pace.
            _timer.Interval = TimeSpan.FromSeconds(0);

            _timer.Start();
        }

        private void TimerTick(object sender, EventArgs e)
        {
            // Wraps before indexing. With 4 images the index runs 0, 1, 2, 3, reaches 4, and
            // resets to 0.
            if (_nextPicture > _imagesForPictureBox.Count - 1)
            {
                _nextPicture = 0;
            }
            _pictureBox.Image = _imagesForPictureBox[_nextPicture];
            _nextPicture++;
            // Reset on every tick so only the first tick after ShowPhotos uses the zero interval.
            _timer.Interval = TimeSpan.FromSeconds(2);
        }

        /// <summary>
        /// Event that Handles the Remove Group button click.
        /// </summary>
        /// <param name="sender">Originator of the event</param>
        /// <param name="e">An System.EventArgs that contains the event data.</param>
        /// <remarks>
        /// This method:
        /// 1. Does nothing if the counter for Groups = 0.
        /// 2. Otherwise Removes the last Group.
        /// 3. Updates the counter for Groups.
        /// </remarks>

        private void OnRemoveGroupClick( object sender, EventArgs e )
        {
            if ( _grpCount > 0 )
            {
                // Removes the group at index _grpCount - 1 by its key.
                ultraLiveTileView1.Groups.Remove(ultraLiveTileView1.Groups[_grpCount - 1].Key);
            }

            // Resynced from the control rather than decremented. With 3 groups, index 2 is
            // removed, the count becomes 2, and _tileGroup becomes Groups[1].
            _grpCount   = ultraLiveTileView1.Groups.Count;

            lblGroupCount.Text = _grpCount.ToString(CultureInfo.InvariantCulture); 
            _tileGroup  = ( _grpCount > 0 ) ? ultraLiveTileView1.Groups[ _grpCount - 1 ] : null;
        }

        /// <summary>
        /// Event that Handles the Remove Tile button click. 
        /// </summary>
        /// <param name="sender">Originator of the event</param>
        /// <param name="e">An System.EventArgs that contains the event data.</param>
        /// <remarks>
        /// This method:
        /// 1. Does nothing if the counter for Groups = 0.
        /// 2. Otherwise Removes a Tile in the last Group.
        /// </remarks>

        private void OnRemoveTileClick(object sender, EventArgs e)
        {
            if (_grpCount > 0)
            {
                // Tiles are always removed from the group at index _grpCount - 1, not from
                // _tileGroup.
                RemoveTile(ultraLiveTileView1.Groups[_grpCount - 1]);
            }
        }

        /// <summary>
        /// ValueChanged Event that Handles the ultraComboTileResolution(UltraWinEditors:ComboEditor) combo item selection.
        /// </summary>
        /// <param name="sender">Originator of the event</param>
        /// <param name="e">An System.EventArgs that contains the event data.</param>
        /// <remarks>
        /// This method:
        /// 1. Gets the currently selected item from ultraComboTileResolution.
        /// 2. Sets the ResolutionScale of the control accordingly.
        /// </remarks>

        private void OnUltraComboTileResolutionValueChanged(object sender, EventArgs e)
        {
            // Matches the item's DataValue text. Any value other than 80, 100, 140 or 180 leaves
            // ResolutionScale unchanged.
            switch (ultraComboTileResolution.SelectedItem.DataValue.ToString())
            {
                case @"80":
                ultraLiveTileView1.ResolutionScale = ResolutionScale.Scale80Percent;
                break;

                case @"100":
                ultraLiveTileView1.ResolutionScale = ResolutionScale.Scale100Percent;
                break;

                case @"140":
                ultraLiveTileView1.ResolutionScale = ResolutionScale.Scale140Percent;
                break;

                case @"180":
                ultraLiveTileView1.ResolutionScale = ResolutionScale.Scale180Percent;
                break;
            }
        }
        /// <summary>
        /// ValueChanged Event that Handles the ultraComboEditor_TileSelection(UltraWinEditors:ComboEditor) item selection.
        /// </summary>
        /// <param name="sender">Originator of the event</param>
        /// <param name="e">An System.EventArgs that contains the event data.</param>
        /// <remarks>
        /// This method:
        /// 1. Gets the currently selected item from the ultraComboEditor_TileSelection combo.
        /// 2. Depending on the selection, Adds a Medium, Wide or Large Tile.
        /// </remarks>
        private void OnUltraComboEditorTileSelectionChanged(object sender, EventArgs e)
        {
            string colKey = ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString();

            // The tile kind is read from the characters starting at index 4 of the DataValue. A
            // key whose characters 4 to 9 spell "Medium" goes to AddMediumTile; the checks run in
            // order and the first match returns.
            if (colKey.Substring(4, 6) == "Medium")
            {
                AddMediumTile(colKey);
                return;
            }
            if (colKey.Substring(4, 4) == "Wide")
            {
                AddWideTile(colKey);
                return;
            }
            if (colKey.Substring(4, 5) == "Large")
            {
                AddLargeTile(colKey);
                return;
            }
        }

        private void OnUltraLiveTileView1TileSelectionChanged(object sender, TileSelectionChangedEventArgs e)
        {
            // An empty selection keeps the previous contents of _selectedTiles.
            if (e.SelectedTiles.Count == 0)
            { return; }

            if (_selectedTiles == null)
            { return; }

            _selectedTiles.Clear();

            foreach (var tile in e.SelectedTiles)
            {
                var t = tile as LiveTile;

                // Selected items that are not LiveTile instances are skipped.
                if (t == null)
                { continue; }

                _selectedTiles.Add(t);
            }
        }

        private void OnBackToTileViewClick(object sender, EventArgs e)
        {
            if (_timer == null)
            { return; }

            // Acts only while the slideshow timer runs, so a second click or a click before any
            // slideshow does nothing.
            if (_timer.IsEnabled == true)
            {
                _timer.Stop();
                // "pictureBox" is the Name that ShowPhotos gave the control.
                this.splitContainer1.Panel2.Controls.RemoveByKey("pictureBox");
                _pictureBox.Dispose();
                ultraLiveTileView1.Visible = true;
                btnBackToTileView.Enabled = false;
            }
        }

        private void UltraLiveTileView1ExpandedStateChanged(object sender, ExpandedStateChangedEventArgs e)
        {
            // Group appearance is applied again to every group whenever the expanded state
            // changes.
            foreach (TileGroup group in ultraLiveTileView1.Groups)
            {
                InitializeGroup(group);
            }
        }
        #endregion //Form Events

        #region Methods

        /// <summary>
        /// Initialize Group Method that Accepts a group of Tiles.
        /// </summary>
        /// <param name="currentGroup">The current Group that is being Initialized.</param>
        /// <remarks>
        /// This method applies appearance settings to the specified Group.
        /// </remarks>
        public void InitializeGroup(TileGroup currentGroup)
        {
            // Hot-tracking and normal backgrounds use the same flat dark color, so hovering
            // changes only the border color.
            currentGroup.TextAreaAppearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58);
            currentGroup.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58);
            currentGroup.Appearance.HotTracking.BackColor = Color.FromArgb(30, 30, 30);
            currentGroup.Appearance.HotTracking.BackGradientStyle = GradientStyle.None;
            currentGroup.Appearance.Normal.BackColor = Color.FromArgb(30, 30, 30);
            currentGroup.Appearance.Normal.BackGradientStyle = GradientStyle.None;
        }

        /// <summary>
        /// Add Tiles Method that fills the Tile Samples Group.
        /// </summary>
        /// <remarks>
        /// This method adds Static, Medium, Wide and Large Tiles to the Tile Samples Group, and
        /// set their appearance and style settings.
        /// </remarks>

        public void AddTileSamples()
        {
            // Looks up the group by the key "Tile Samples"; the live tile helpers below also use
            // _tileGroup as their target.
            _tileGroup  = ultraLiveTileView1.Groups["Tile Samples"];
            _tileGroup.Text = Properties.Resources.TileGroup_Text;

            if (_tileGroup == null)
            { return; }

            //Initialize Group 
            InitializeGroup(_tileGroup);

            //Adding Static Tiles
            StaticTile tileGoogle = _tileGroup.Tiles.AddStaticTile("Google Chrome");
            tileGoogle.CurrentSize = TileSize.Small;
            InitializeStaticTiles(tileGoogle, "browser-Chrome-");

            StaticTile tileFirefox = _tileGroup.Tiles.AddStaticTile("Firefox");
            tileFirefox.CurrentSize = TileSize.Small;
            InitializeStaticTiles(tileFirefox, "browser-Firefox-");

            StaticTile tileInternetExplorer = _tileGroup.Tiles.AddStaticTile("Internet Explorer");
            tileInternetExplorer.CurrentSize = TileSize.Small;
            InitializeStaticTiles(tileInternetExplorer, "browser-IE-");

            StaticTile tilePhotos = _tileGroup.Tiles.AddStaticTile("Photos");
            tilePhotos.CurrentSize = TileSize.Small;
            InitializeStaticTiles(tilePhotos, "Photos-");

            //Adding Live Tiles
            AddInitialLiveTileLarge();
            AddInitialLiveTileMedium();
            AddInitialTileWideImageCollection();
            AllInitialLiveTileWide();

            // _wideTile is used right after the live tile helpers, so it must be set by then.
            _wideTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236);
            _wideTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58);

        }

        public void AddStaticTile()
        {
            if (_tileGroup == null)
            { return; }

            // The key is the group key, a resource string and a position. A group holding 5 tiles
            // gives its new tile the suffix "6".
            StaticTile tileStatic = _tileGroup.Tiles.AddStaticTile(_tileGroup.Key +
                                                                Properties.Resources.Tile_Static +
                                                                (_tileGroup.Tiles.Count + 1).ToString(CultureInfo.InvariantCulture));

            tileStatic.DefaultView.Text = Properties.Resources.Tile_Static_Text;
            tileStatic.CurrentSize = TileSize.Small;
            InitializeStaticTiles(tileStatic, "people-");
        }

        public void AddInitialLiveTileMedium()
        {
            // _mediumTile must be non-null after this call, because every line below uses it.
            InitializeLiveTileViews(_tileGroup, "Medium");

            //The small image for the weather sample.
            _mediumTile.SmallImage.AllResolutions.Image = new Bitmap(ImagePath + @"Weather-40x40.png");
            _mediumTile.SmallImage.Scale100Percent.Image = new Bitmap(ImagePath + @"Weather-40x40.png");
            _mediumTile.SmallImage.Scale140Percent.Image = new Bitmap(ImagePath + @"Weather-56x56.png");
            _mediumTile.SmallImage.Scale180Percent.Image = new Bitmap(ImagePath + @"Weather-72x72.png");
            _mediumTile.SmallImage.Scale80Percent.Image = new Bitmap(ImagePath + @"Weather-32x32.png");

            //The initial image for the Tile when the Tile is in the collapsed state.
            _mediumTile.CollapsedImage.Image = new Bitmap(ImagePath + @"Weather-32x32.png");

            _mediumTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236);
            _mediumTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58);

            _tileView = _mediumTile.DefaultView;

            //Daily Temperatures
            double[] temps = new double[] { 60, 15.5, 67, 19.4, 65, 18.3, 50, 10, 48, 8.8, 29, -1.7, 27, -2.8 };

            for (int i = 0; i < temps.Length; i++)
            {
                LiveTileFrameMedium tileMediumFrame1 = _tileView.MediumFrames.Add();
                tileMediumFrame1.Interval = TimeSpan.FromSeconds(3);

                TileMediumText01 content = new TileMediumText01();
                content.Appearance.Normal.ImageBackground = new Bitmap(ImagePath + @"Weather_notext_150x150.png");
                // Even indexes are the Fahrenheit half of a pair and advance the day. Trace: i=0
                // gives offset 0, i=1 stays at 0, i=2 gives 1, and so on up to 6. The field keeps
                // 6 after the loop.
                if (i % 2 == 0)
                {
                    content.TextHeading.Text = temps[i].ToString(CultureInfo.InvariantCulture) + @"°";
                    content.TextBody1.Text = Properties.Resources.Temp_Fahrenheit;
                    _dayOfWeek++;
                }
                else
                {
                    content.TextHeading.Text = temps[i].ToString(CultureInfo.InvariantCulture) + @"°";
                    content.TextBody1.Text = Properties.Resources.Temp_Celsius;
                }
                content.TextBody2.Text = @"__";
                // Day name formatted with the current culture. Both frames of a pair show the same
                // day.
                content.TextBody3.Text = DateTime.Today.AddDays(_dayOfWeek).ToString("dddd", CultureInfo.CurrentCulture);

                tileMediumFrame1.Content = content;
            }

            // The same seven pairs split into two arrays, so one wide frame can show both units
            // for a day.
            double[] temp_F = { 60, 67, 65, 50, 48, 29, 27 };
            double[] temp_C = { 15.5, 19.4, 18.3, 10, 8.8, -1.7, -2.8 };

            for (int i = 0; i < temp_F.Length; i++)
            {
                LiveTileFrameWide tileFrame = _tileView.WideFrames.Add();
                tileFrame.Interval = TimeSpan.FromSeconds(3);

                TileWideText02 content = new TileWideText02();
                content.Appearance.Normal.ImageBackground = new Bitmap(ImagePath + @"Weather_notext_310x150.png");

                // Uses the DayOfWeek enum name, which is not culture-formatted, unlike the "dddd"
                // text in the medium frames.
                content.TextHeading.Text = DateTime.Today.AddDays(i).DayOfWeek.ToString();
                content.TextCol1Row1.Text = temp_F[i].ToString(CultureInfo.InvariantCulture) + @"°";
                content.TextCol1Row2.Text = Properties.Resources.Temp_Fahrenheit;
                content.TextCol2Row1.Text = temp_C[i].ToString(CultureInfo.InvariantCulture) + @"°";
                content.TextCol2Row2.Text = Properties.Resources.Temp_Celsius;
                // The unused third and fourth rows are set to empty strings.
                content.TextCol1Row3.Text = string.Empty;
                content.TextCol1Row4.Text = string.Empty;
                content.TextCol2Row3.Text = string.Empty;
                content.TextCol2Row4.Text = string.Empty;

                tileFrame.Content = content;
            }
        }
        #endregion //Methods   
    }
}
