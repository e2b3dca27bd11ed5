/*
 * Main window of a samples browser. It builds large and medium live tiles for each sample and
 * keeps tile keys unique, and it manages a favorites tree that is persisted as XML. It also
 * defines the band layout of the feature-samples grid data source, launches sample executables,
 * and places the hyperlinks and toggle buttons along the bottom panels. Filters, helpers and
 * settings objects are created lazily on first access and reused after that. The selected feature
 * sample drives the preview panel. Tile groups must already exist before their saved category
 * order is applied.
 */
using System;
using Infragistics.Win.UltraWinTree;
using System.Windows.Forms;
using Infragistics.Win;
using SamplesBrowser;
using System.Collections.Generic;
using Infragistics.Win.UltraWinLiveTileView;
using Infragistics.Win.UltraWinToolbars;
using System.Diagnostics;
using Infragistics.Win.FormattedLinkLabel;
using System.Drawing;
using Infragistics.Win.UltraWinGrid;
using System.Threading;
using System.IO;
using Infragistics.Win.UltraMessageBox;
using SamplesBrowser.CreationFilters;
using Infragistics.Win.UltraWinDataSource;
using SamplesBrowser.DrawFilters;
using SamplesBrowser.Controls;
using SamplesBrowser.TreeDragDropHelpers;
using Infragistics.Shared;


namespace SamplesBrowser
{
	#region frmMain

	public partial class frmMain : Form
	{
		#region Constants

		private const string FEATURE_CATEGORY_PREFIX = "FeatureCategory:";
		private const string CONTROL_CATEGORY_PREFIX = "ControlCategory:";
		private const string CONTROL_PREFIX = "Control:";
		/// <summary>
		/// Horizontal gap in pixels left between neighbouring hyperlink labels when the bottom
		/// panels are arranged right to left.
		/// </summary>
		private const int HYPERLINK_PADDING = 30;
		/// <summary>
		/// Distance in pixels between a pane toggle button and the nearest side edge of its bottom
		/// panel.
		/// </summary>
		private const int EXPAND_BUTTON_PADDING = 10;

		#endregion Constants

		#region Members

		private LiveTileViewExpansionIndicatorCreationFilter liveTileViewExpansionIndicatorCreationFilter;
		private LiveTileViewExpansionIndicatorDrawFilter liveTileViewExpansionIndicatorDrawFilter;
		private UltraToolbarsManagerCreationFilter ultraToolbarsManagerCreationFilter;
		private FeatureSamplesGridDrawFilter featureSamplesGridDrawFilter;
		private SearchTextBoxCreationFilter searchTextBoxCreationFilter;
		private UltraToolbarsManagerDrawFilter ultraToolbarsManagerDrawFilter;
		private WhatsNewItem whatsNewItem;

		private UserSettings userSettings;

		private SerializableSortedList showcaseCategories;

		// The sample that was selected in the samples tree for the currently 'Feature Samples' filter-in-use
		//
		private SampleInfo selectedFeatureSample;

		// Fields for Drag-Drop Favorites Panel Pane
		private UltraTree_DragDrop_Helper favoritesTree_DragDrop_Helper;

		private Process processAwaitingLaunch;
		private string previousTextSearchQuery;
		private string[] controlCategories = new string[] { "Grids", "Charts", "Editors", "Framework", "Commands", "Layout", "Printing", "Schedule" };
		/// <summary>
		/// Number of columns the feature-samples grid lays samples out in. It is also the divisor
		/// in CalculateSampleRowCount, so it must stay above zero.
		/// </summary>
		private int featureSamplesColumnCount = 3;
		private System.Windows.Forms.CheckState whatsNewVisibleBeforeTextSearch = CheckState.Checked;

		#endregion Members

		#region Controls

		private System.ComponentModel.IContainer components;
		private Infragistics.Win.UltraWinTabControl.UltraTabControl ultraTabControl1;
		private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage1;
		private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl1;
		private Infragistics.Win.UltraWinLiveTileView.UltraLiveTileView lvtMain;
		private Infragistics.Win.Touch.UltraTouchProvider ultraTouchProvider1;
		private System.Windows.Forms.ComboBox comboBox1;
		private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl3;
		private Infragistics.Win.Misc.UltraPanel pnlFeatureSamplesRight;
		private Infragistics.Win.Misc.UltraPanel pnlFeatureSamplesLeft;
		private Infragistics.Win.UltraWinTree.UltraTree treFilter;
		private Infragistics.Win.Misc.UltraSplitter splFeatureSamplesLeft;
		private Infragistics.Win.Misc.UltraPanel pnlSamplesList;
		private Infragistics.Win.Misc.UltraSplitter splSamplePreview;
		private Infragistics.Win.Misc.UltraLabel lblSelect;
		private Infragistics.Win.UltraWinDataSource.UltraDataSource udsFeatureSamples;
		private Infragistics.Win.UltraWinEditors.UltraTextEditor txtSearch;
		private Infragistics.Win.Misc.UltraPanel pnlTitle;
		private Infragistics.Win.Misc.UltraLabel lblTitle;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox upbLogo;
		private Infragistics.Win.Misc.UltraPanel pnlFeatureSamplesAllSamples;
		private Infragistics.Win.UltraWinGrid.UltraGrid ugFeatureSamples;
		private Infragistics.Win.Misc.UltraPanel pnlSamplePreview;
		private Infragistics.Win.Misc.UltraLabel lblSamplePreviewName;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox upbSamplePreview;
		private Infragistics.Win.Misc.UltraLabel lblSamplePreviewDescription;
		private Infragistics.Win.Misc.UltraButton btnLaunchSample;
		private Infragistics.Win.Misc.UltraPanel pnlSamplesPreviewButtons;
		private Infragistics.Win.Misc.UltraPanel pnlShowcaseLeft;
		private Infragistics.Win.Misc.UltraPanel pnlSearch;
		private Infragistics.Win.UltraWinTree.UltraTree treFavorites;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Left;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsManager ultraToolbarsManager1;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Right;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Bottom;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Top;
		private Infragistics.Win.Misc.UltraPanel pnlShowcaseSamplesBottom;
		private Infragistics.Win.Misc.UltraSplitter splFavorites;
		private Infragistics.Win.Misc.UltraLabel lblFavorites;
		private Infragistics.Win.Misc.UltraPanel pnlFeatureSamplesBottom;
		private Infragistics.Win.Misc.UltraButton btnToggleRightPane;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ufllForums2;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ufllDocumentation2;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ufllVideos2;
		private Infragistics.Win.Misc.UltraButton btnToggleLeftPane;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ufllLegacySamples2;
		private Infragistics.Win.Misc.UltraButton btnShowcaseSamples;
		private Infragistics.Win.Misc.UltraButton btnFeatureSamples;
		private Infragistics.Win.Misc.UltraButton btnShowcaseFavorites;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ufllLegacySamples1;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ufllForums1;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ufllVideos1;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ufllDocumentation1;
		private Infragistics.Win.Misc.UltraButton btnLaunchVBSolution;
		private Infragistics.Win.Misc.UltraButton btnLaunchCSSolution;
		private System.Windows.Forms.Timer LaunchSampleTimer;
		private Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator uaiLaunchingSample;
		private ModalPanelManager modalPanelManager1;
		private Infragistics.Win.Misc.UltraButton btnSelectNone;
		private Infragistics.Win.Misc.UltraButton btnSelectAll;
		private Infragistics.Win.UltraWinEditors.UltraControlContainerEditor ultraControlContainerEditor1;

		#endregion Controls

		#region Constructor

		/// <summary>
		/// Creates a new instance of the MainForm.
		/// </summary>
		public frmMain()
		{
			// Creates every designer control. The lazy properties below wrap some of these
			// controls (treFavorites, lvtMain), so they must not be read before this call.
			InitializeComponent();
		}
		#endregion // Constructor

		#region Properties

		#region Private Properties

		/// <summary>
		/// Built on first access around treFavorites and reused afterwards, so every favorites
		/// drag-drop operation shares one helper bound to that tree.
		/// </summary>
		private UltraTree_DragDrop_Helper FavoritesTree_DragDrop_Helper
		{
			get
			{
				if (this.favoritesTree_DragDrop_Helper == null)
				{
					this.favoritesTree_DragDrop_Helper = new UltraTree_DragDrop_Helper(this.treFavorites);
				}
				return this.favoritesTree_DragDrop_Helper;
			}
		}

		private FeatureSamplesGridDrawFilter FeatureSamplesGridDrawFilter
		{
			get
			{
				if (this.featureSamplesGridDrawFilter == null)
				{
					this.featureSamplesGridDrawFilter = new FeatureSamplesGridDrawFilter();
				}
				return this.featureSamplesGridDrawFilter;
			}
		}

		private SearchTextBoxCreationFilter SearchTextBoxCreationFilter
		{
			get
			{
				if (this.searchTextBoxCreationFilter == null)
				{
					this.searchTextBoxCreationFilter = new SearchTextBoxCreationFilter();
				}
				return this.searchTextBoxCreationFilter;
			}
		}

		/// <summary>
		/// Setting this refreshes the preview from the new value, then expands the preview panel
		/// and shows the right-pane toggle only when a sample is given. Assigning null collapses
		/// the panel and hides the toggle.
		/// </summary>
		private SampleInfo SelectedFeatureSample
		{
			get
			{
				return this.selectedFeatureSample;
			}
			set
			{
				this.selectedFeatureSample = value;
				this.PopulateFeatureSamplePreview(this.selectedFeatureSample);
				if (this.selectedFeatureSample == null)
				{
					this.ToggleFeatureSamplesPreviewPanelExpansion(false);
					this.btnToggleRightPane.Visible = false;
				}
				else
				{
					this.ToggleFeatureSamplesPreviewPanelExpansion(true);
					this.btnToggleRightPane.Visible = true;
				}
			}
		}

		#endregion Private Properties

		#region Internal Properties

		internal LiveTileViewExpansionIndicatorCreationFilter LiveTileViewExpansionIndicatorCreationFilter
		{
			get
			{
				if (this.liveTileViewExpansionIndicatorCreationFilter == null)
				{
					this.liveTileViewExpansionIndicatorCreationFilter = new LiveTileViewExpansionIndicatorCreationFilter();
				}
				return this.liveTileViewExpansionIndicatorCreationFilter;
			}
		}

		internal LiveTileViewExpansionIndicatorDrawFilter LiveTileViewExpansionIndicatorDrawFilter
		{
			get
			{
				if (this.liveTileViewExpansionIndicatorDrawFilter == null)
				{
					this.liveTileViewExpansionIndicatorDrawFilter = new LiveTileViewExpansionIndicatorDrawFilter();
				}
				return this.liveTileViewExpansionIndicatorDrawFilter;
			}
		}

		/// <summary>
		/// Lazily created list of showcase categories. LoadShowcaseCategoryOrder passes this same
		/// instance to its sort comparer.
		/// </summary>
		public SerializableSortedList ShowcaseCategories
		{
			get
			{
				if (this.showcaseCategories == null)
				{
					this.showcaseCategories = SerializableSortedList.CreateInstance();
				}
				return this.showcaseCategories;
			}
		}

		internal UltraToolbarsManagerCreationFilter UltraToolbarsManagerCreationFilter
		{
			get
			{
				if (this.ultraToolbarsManagerCreationFilter == null)
				{
					this.ultraToolbarsManagerCreationFilter = new UltraToolbarsManagerCreationFilter();
				}
				return this.ultraToolbarsManagerCreationFilter;
			}
		}

		internal UltraToolbarsManagerDrawFilter UltraToolbarsManagerDrawFilter
		{
			get
			{
				if (this.ultraToolbarsManagerDrawFilter == null)
				{
					this.ultraToolbarsManagerDrawFilter = new UltraToolbarsManagerDrawFilter();
				}
				return this.ultraToolbarsManagerDrawFilter;
			}
		}

		/// <summary>
		/// Loads the user settings.
		/// </summary>
		public UserSettings UserSettings
		{
			get
			{
				if (userSettings == null)
				{
					userSettings = UserSettings.CreateInstance();
					// ShowcaseCategories will be loaded after populating the TileGroups
				}
				return userSettings;
			}
		}

		/// <summary>
		/// Created once with AutoSize enabled, so the item sizes itself to its content wherever it
		/// is placed.
		/// </summary>
		internal WhatsNewItem WhatsNewItem
		{
			get
			{
				if (this.whatsNewItem == null)
				{
					this.whatsNewItem = new WhatsNewItem();
					this.whatsNewItem.AutoSize = true;
				}
				return this.whatsNewItem;
			}
		}

		#endregion Internal Properties

		#endregion Properties

		#region Methods

		#region Private Methods

		/// <summary>
		/// Builds one live tile with a large and a medium frame, both scaled to the view's metrics
		/// for the given resolution. The tile key is made unique against tileKeys and then recorded
		/// there, so callers share one set across a population pass.
		/// </summary>
		private void AddSampleTile(SampleInfo sample, TileGroup group, ResolutionScale currentResolutionScale, HashSet<string> tileKeys)
		{
			#region Creating Tile

			LiveTile sampleTile;

			string tileText = sample.DisplayText;
			string tileDescription = sample.Description;

			sampleTile = new LiveTile();
			LiveTileFrameLarge largeTileFrame = new LiveTileFrameLarge();
			LiveTileLargeCustomContent largeTileContent = new LiveTileLargeCustomContent();

			largeTileFrame.Content = largeTileContent;

			sampleTile.CurrentSize = Infragistics.Win.UltraWinLiveTileView.TileSize.Large;
			largeTileContent.Appearance.Normal.BackColor = Color.Transparent;
			largeTileContent.Appearance.Normal.BackGradientStyle = GradientStyle.None;

			largeTileContent.DesignMetrics.ResolutionScale = currentResolutionScale;
			largeTileContent.DesignMetrics.TileSizeSmall = this.lvtMain.Metrics[currentResolutionScale].TileSizeSmall;
			largeTileContent.DesignMetrics.TileSpacing = this.lvtMain.Metrics[currentResolutionScale].TileSpacing;

			sampleTile.DefaultView.LargeFrames.Add(largeTileFrame);

			const int TILE_TEXT_TO_RIGHT_PANE_PADDING = 30;
			const int TILE_EDGE_PADDING = 10;

			Size largeTileSize = Utilities.GetTileSize(this.lvtMain, TileSize.Large, currentResolutionScale);
			// The large frame puts the image in the top half, a 30-pixel title band below it, and
			// the description in the rest. For a 310x150 tile the image is 310x75 and the title
			// starts at y=79 and ends at 109. The description then starts at y=113 with height
			// 150-(109+4+10)=27.
			Size tileImageAreaSize = new Size(largeTileSize.Width, largeTileSize.Height / 2);

			Rectangle imageArea = new Rectangle(Point.Empty, tileImageAreaSize);
			int areaPadding = 4;

			// Text areas start 10 pixels in from the left but keep width minus 10, so their right
			// edge lines up with the tile's right edge.
			Rectangle titleTextArea = new Rectangle(
				TILE_EDGE_PADDING, imageArea.Bottom + areaPadding,
				largeTileSize.Width - TILE_EDGE_PADDING, TILE_TEXT_TO_RIGHT_PANE_PADDING);

			Rectangle descriptionTextArea = new Rectangle(
				TILE_EDGE_PADDING, titleTextArea.Bottom + areaPadding,
				largeTileSize.Width - TILE_EDGE_PADDING, largeTileSize.Height - (titleTextArea.Bottom + areaPadding + TILE_EDGE_PADDING));

			DummyDataCreator.RandomColor();
			// The key falls back to a suffixed title when the plain title is taken; for example, a
			// second "Grid" becomes "Grid 1". Adding it to the set right away makes the next
			// duplicate get "Grid 2".
			string tileKey = GenerateUniqueSampleKey(tileKeys, tileText);
			tileKeys.Add(tileKey);

			LiveTileContentImageElement imageElement = new LiveTileContentImageElement(); // Default is normal content

			imageElement.Bounds = imageArea;
			imageElement.Image.Scale80Percent.Image = sample.GetPreviewImage(PreviewImageSize.Large80);
			imageElement.Image.Scale100Percent.Image = sample.GetPreviewImage(PreviewImageSize.Large100);
			imageElement.Image.Scale140Percent.Image = sample.GetPreviewImage(PreviewImageSize.Large140);
			imageElement.Image.Scale180Percent.Image = sample.GetPreviewImage(PreviewImageSize.Large180);

			LiveTileContentTextElement titleTextElement = new LiveTileContentTextElement();
			titleTextElement.UseAppearanceFontSize = true;
			titleTextElement.Bounds = titleTextArea;
			titleTextElement.Text = tileText;
			titleTextElement.Appearance.FontData.SizeInPoints = 14;

			LiveTileContentTextElement detailTextElement = new LiveTileContentTextElement();
			detailTextElement.UseAppearanceFontSize = true;
			// Capping the description at five lines keeps its height within the area computed
			// above for every sample.
			detailTextElement.MaxLines = 5; // This is the maximum lines this description needs; therefore, this is enforced to remain consistent
			detailTextElement.Bounds = descriptionTextArea;
			detailTextElement.Text = tileDescription;
			detailTextElement.Appearance.FontData.SizeInPoints = 9;

			// Adding the labels to the larger content
			largeTileContent.Elements.Add(imageElement);
			largeTileContent.Elements.Add(titleTextElement);
			largeTileContent.Elements.Add(detailTextElement);

			// Tag keeps the plain sample name, while Key may carry a numeric suffix. Code that
			// looks a sample up by name should read Tag, not Key.
			sampleTile.Tag = sample.Name;
			sampleTile.Key = tileKey;
			// The tile joins its group before the medium frame exists. The medium frame is
			// attached to this same tile object below, so it still takes effect.
			group.Tiles.Add(sampleTile);
			#endregion Creating Tile

			#region Medium Tile
			LiveTileFrameMedium mediumTileFrame = new LiveTileFrameMedium();

			LiveTileMediumCustomContent mediumTileContent = new LiveTileMediumCustomContent();

			mediumTileFrame.Content = mediumTileContent;

			mediumTileContent.Appearance.Normal.BackColor = Color.Transparent;
			mediumTileContent.Appearance.Normal.BackGradientStyle = GradientStyle.None;

			mediumTileContent.DesignMetrics.ResolutionScale = currentResolutionScale;
			mediumTileContent.DesignMetrics.TileSizeSmall = this.lvtMain.Metrics[currentResolutionScale].TileSizeSmall;
			mediumTileContent.DesignMetrics.TileSpacing = this.lvtMain.Metrics[currentResolutionScale].TileSpacing;

			sampleTile.DefaultView.MediumFrames.Add(mediumTileFrame);
			// The medium frame uses a tighter 2-pixel gap between image and title.
			areaPadding = 2;

			Size mediumTileSize = Utilities.GetTileSize(this.lvtMain, TileSize.Medium, currentResolutionScale);
			// For the medium frame the image fills the full tile width and the height minus the
			// 30-pixel title band, and the title sits just below it.
			tileImageAreaSize = mediumTileSize;
			tileImageAreaSize.Height -= TILE_TEXT_TO_RIGHT_PANE_PADDING;
			imageArea = new Rectangle(Point.Empty, tileImageAreaSize);

			titleTextArea = new Rectangle(
				TILE_EDGE_PADDING, imageArea.Bottom + areaPadding,
				mediumTileSize.Width - TILE_EDGE_PADDING, TILE_TEXT_TO_RIGHT_PANE_PADDING);

			// Adding the 'modern' image to the medium tile
			imageElement = new LiveTileContentImageElement(); // Default is normal content
			imageElement.Bounds = imageArea;
			imageElement.Image.Scale80Percent.Image = sample.GetPreviewImage(PreviewImageSize.Medium80);
			imageElement.Image.Scale100Percent.Image = sample.GetPreviewImage(PreviewImageSize.Medium100);
			imageElement.Image.Scale140Percent.Image = sample.GetPreviewImage(PreviewImageSize.Medium140);
			imageElement.Image.Scale180Percent.Image = sample.GetPreviewImage(PreviewImageSize.Medium180);

			// Adding the 'modern' name label to the medium tile
			titleTextElement = new LiveTileContentTextElement();
			titleTextElement.Bounds = titleTextArea;
			titleTextElement.Text = tileText;
			titleTextElement.Appearance.FontData.SizeInPoints = 10;
			mediumTileContent.Elements.Add(imageElement);
			mediumTileContent.Elements.Add(titleTextElement);

			#endregion Medium Tile
		}

		/// <summary>
		/// Creates a favorites node whose Text and Tag are both the sample name, with paste
		/// disabled on it. It is inserted, and the pane's visibility re-checked, only when
		/// addToTree is true; otherwise the caller gets a detached node to place itself.
		/// </summary>
		private Infragistics.Win.UltraWinTree.UltraTreeNode AddToFavorites(string sampleName, bool addToTree)
		{
			var fav = new UltraTreeNode();
			fav.Tag = sampleName;
			fav.Text = sampleName;
			fav.Override.AllowPaste = DefaultableBoolean.False;

			if (addToTree)
			{
				this.treFavorites.Nodes.Add(fav);
				this.VerifyFavoritesVisibility();
			}

			return fav;
		}

		/// <summary>
		/// Gives the live tile view, both trees and the grid the same scroll bar palette by passing
		/// each control's ScrollBarLook to the overload below.
		/// </summary>
		private void ApplyScrollBarLook()
		{
			this.ApplyScrollBarLook(this.lvtMain.ScrollBarLook);
			this.ApplyScrollBarLook(this.treFavorites.ScrollBarLook);
			this.ApplyScrollBarLook(this.ugFeatureSamples.DisplayLayout.ScrollBarLook);
			this.ApplyScrollBarLook(this.treFilter.ScrollBarLook);
		}

		/// <summary>
		/// Mutates the passed ScrollBarLook in place. It sets a standard view style, transparent
		/// borders, a dark track and buttons, and a lighter thumb and arrow color.
		/// </summary>
		private void ApplyScrollBarLook(Infragistics.Win.UltraWinScrollBar.ScrollBarLook scrollBarLook)
		{
			scrollBarLook.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Standard;
			scrollBarLook.Appearance.BorderAlpha = Alpha.Transparent;
			scrollBarLook.TrackAppearance.BackColor = Color.FromArgb(69, 97, 114);
			scrollBarLook.ButtonAppearance.BackColor = Color.FromArgb(69, 97, 114);
			scrollBarLook.ThumbAppearance.BackColor = Color.FromArgb(158, 183, 197);
			scrollBarLook.ButtonAppearance.ForeColor = Color.FromArgb(158, 183, 197);
		}

		/// <summary>
		/// Right-aligns the four "1" hyperlinks inside pnlShowcaseSamplesBottom, each placed left
		/// of the previous one with a 30-pixel gap. With a panel 800 wide and a videos link 60
		/// wide, that link's Left is 710. A forums link 70 wide then gets Left 710-100=610. Rerun
		/// whenever the panel width or a link width changes.
		/// </summary>
		private void ArrangeFeatureSamplesBottomPanelControls()
		{
			this.ufllVideos1.Left = this.pnlShowcaseSamplesBottom.Width - (this.ufllVideos1.Width + HYPERLINK_PADDING);
			this.ufllForums1.Left = this.ufllVideos1.Left - (this.ufllForums1.Width + HYPERLINK_PADDING);
			this.ufllDocumentation1.Left = this.ufllForums1.Left - (this.ufllDocumentation1.Width + HYPERLINK_PADDING);
			this.ufllLegacySamples1.Left = this.ufllDocumentation1.Left - (this.ufllLegacySamples1.Width + HYPERLINK_PADDING);
		}

		/// <summary>
		/// Inside pnlFeatureSamplesBottom, the right-pane toggle is anchored 10 pixels from the
		/// right edge and the "2" hyperlinks chain leftward from it. On the left side, the
		/// left-pane toggle sits 10 pixels in and btnShowcaseSamples follows 30 pixels after its
		/// right edge.
		/// </summary>
		private void ArrangeShowcaseSamplesBottomPanelControls()
		{
			this.btnToggleRightPane.Left = this.pnlFeatureSamplesBottom.Width - (this.btnToggleRightPane.Width + EXPAND_BUTTON_PADDING);
			this.ufllVideos2.Left = this.btnToggleRightPane.Left - (this.ufllVideos2.Width + HYPERLINK_PADDING);
			this.ufllForums2.Left = this.ufllVideos2.Left - (this.ufllForums2.Width + HYPERLINK_PADDING);
			this.ufllDocumentation2.Left = this.ufllForums2.Left - (this.ufllDocumentation2.Width + HYPERLINK_PADDING);
			this.ufllLegacySamples2.Left = this.ufllDocumentation2.Left - (this.ufllLegacySamples2.Width + HYPERLINK_PADDING);

			this.btnToggleLeftPane.Left = EXPAND_BUTTON_PADDING;

			this.btnShowcaseSamples.Left = this.btnToggleLeftPane.Right + HYPERLINK_PADDING;
		}


		/// <summary>
		/// UIElementDrawParams.CheckBoxGlyphInfo is static, so this replaces the check box glyphs
		/// for every Infragistics element in the process. The images come from the "CheckBoxGlyphs"
		/// resource bitmap at an 18x18 glyph size.
		/// </summary>
		private void BuildCheckBoxGlyphInfo()
		{
			// Load from resx.
			Bitmap bitmap = (Bitmap)Utilities.GetImageResource("CheckBoxGlyphs");

			Infragistics.Win.UIElementDrawParams.CheckBoxGlyphInfo = new ImageGlyphInfo(default(GlyphType), new System.Drawing.Size(18, 18), bitmap);
		}

		/// <summary>
		/// Integer ceiling division of samples by columns. With 3 columns, 7 samples give 2+1=3
		/// rows, 6 samples give exactly 2, and 0 samples give 0.
		/// </summary>
		private int CalculateSampleRowCount(int sampleCount)
		{
			return (sampleCount / this.featureSamplesColumnCount) + (sampleCount % this.featureSamplesColumnCount > 0 ? 1 : 0);
		}

		/// <summary>
		/// Returns groupText unchanged if it is free; otherwise it tries "text 1", "text 2" and so
		/// on until one is absent. For example, with "Grids" and "Grids 1" taken, the result is
		/// "Grids 2". The key is not added to the set, so the caller must do that to keep later
		/// keys unique.
		/// </summary>
		private string GenerateUniqueGroupKey(HashSet<string> groupKeys, string groupText)
		{
			string uniqueKey = groupText;

			int increment = 1;
			while (groupKeys.Contains(uniqueKey))
			{
				uniqueKey = string.Format("{0} {1}", groupText, increment);
				increment++;
			}

			return uniqueKey;
		}

		/// <summary>
		/// Same suffixing scheme as GenerateUniqueGroupKey, except that a null set is accepted and
		/// the title is returned unchanged.
		/// </summary>
		private static string GenerateUniqueSampleKey( HashSet<string> sampleKeys, string sampleTitle)
		{
			string sampleTileKey = sampleTitle;

			if (sampleKeys != null)
			{
				int increment = 1;
				while (sampleKeys.Contains(sampleTileKey))
				{
					sampleTileKey = string.Format("{0} {1}", sampleTitle, increment);
					increment++;
				}
			}

			return sampleTileKey;
		}

		/// <summary>
		/// Returns only the first selected favorites node, or null when nothing is selected.
		/// Callers must handle the null case.
		/// </summary>
		private UltraTreeNode GetSelectedFavoritesNode()
		{
			UltraTree ultraTree = this.treFavorites;
			if (ultraTree.SelectedNodes.Count > 0)
			{
				return ultraTree.SelectedNodes[0];
			}

			return null;
		}

		/// <summary>
		/// Defines the grid's band schema. The root band FeatureSamplesByCategory has Name and
		/// DisplayText columns. Its child SampleControls has a Name column, that band's child
		/// SampleFeatures has a Name column, and SampleFeatures has a child Samples.
		/// WhatsNewSamples is a second child of the root. The schema must exist before rows are
		/// added, and the column count is applied last.
		/// </summary>
		private void IniitializeUltraDataSourceForFeatureSamplesGrid()
		{
			this.udsFeatureSamples.Band.Key = "FeatureSamplesByCategory";
			this.udsFeatureSamples.Band.Columns.Add("Name");
			this.udsFeatureSamples.Band.Columns.Add("DisplayText");

			UltraDataBand sampleControls = this.udsFeatureSamples.Band.ChildBands.Add("SampleControls");
			sampleControls.Columns.Add("Name");

			this.udsFeatureSamples.Band.ChildBands.Add("WhatsNewSamples");

			UltraDataBand sampleFeatures = sampleControls.ChildBands.Add("SampleFeatures");
			sampleFeatures.Columns.Add("Name");

			sampleFeatures.ChildBands.Add("Samples");

			this.SetFeatureSamplesColumnCount(this.featureSamplesColumnCount);
		}

		/// <summary>
		/// Resolves the sample by name first. An unknown name returns quietly, with no message and
		/// no launch.
		/// </summary>
		private void LaunchSampleExe(object sampleContext, Control activityIndicatorContainer)
		{
			SampleInfo sample = SampleData.Instance.GetSampleByName(sampleContext);
			if (sample == null)
				return;

			LaunchSampleExe(sample, activityIndicatorContainer);
		}

		/// <summary>
		/// When the executable cannot be launched, the user sees the resolved file name in a
		/// message box and nothing is started. Otherwise the new process and the indicator
		/// container are passed to StartLaunchSampleTimer.
		/// </summary>
		private void LaunchSampleExe(SampleInfo sampleInfo, Control activityIndicatorContainer)
		{
			if (!sampleInfo.CanLaunchSampleExe)
			{
				string caption = "File not found.";
				string message = string.Format("The sample executable file ('{0}') cannot be found.", sampleInfo.AssemblyFileNameResolved);
				UltraMessageBoxManager.Show(this, message, caption);
				return;
			}

			Process sampleProcess = sampleInfo.LaunchSampleExe();
			this.StartLaunchSampleTimer(sampleProcess, activityIndicatorContainer);
		}

		private void LoadShowcaseCategoryOrder()
		{
			// Sort the groups by their index
			List<TileGroup> sortedTileGroups = new List<TileGroup>(this.lvtMain.Groups);
			// The groups are copied into a separate list before sorting, because the Clear below
			// empties the view's own collection. Sorting uses the order held in
			// ShowcaseCategories, so that list must be loaded before this runs.
			sortedTileGroups.Sort(new TileGroupSortComparer(this.ShowcaseCategories));

			// Clear the groups and re-add them in the order defined by userSettings.ShowcaseCategories
			this.lvtMain.Groups.Clear();
			foreach (TileGroup tileGroup in sortedTileGroups)
			{
				this.lvtMain.Groups.Add(tileGroup);
			}
		}

		/// <summary>
		/// Favorites are restored from the XML file only when it exists. Visibility is re-checked
		/// either way, so a missing file still leaves the pane in the right state for an empty
		/// tree.
		/// </summary>
		private void LoadUserSettings()
		{
			// Favorites
			string favoritesFile = UserSettings.GetFavoritesFileName(true);
			if (File.Exists(favoritesFile))
			{
				this.treFavorites.LoadFromXml(favoritesFile);
			}
			this.VerifyFavoritesVisibility();
		}

		private void LocalizeStrings()
		{
			string legacySamplesExecutableFileName = SampleData.LegacyFeatureBrowserExecutableName;
			// Wraps each label's current Text in an anchor tag. Both legacy labels and both
			// documentation labels take their caption from the "1" label's Text, so those Text
			// values must be set before this runs.
			this.ufllLegacySamples1.Value = string.Format("<a href=\"{0}\">{1}</a>", legacySamplesExecutableFileName, this.ufllLegacySamples1.Text);
			this.ufllLegacySamples2.Value = string.Format("<a href=\"{0}\">{1}</a>", legacySamplesExecutableFileName, this.ufllLegacySamples1.Text);

			string documentationUrl = strings.HelpLinkURL;
			this.ufllDocumentation1.Value = string.Format("<a href=\"{0}\">{1}</a>", documentationUrl, this.ufllDocumentation1.Text);
			this.ufllDocumentation2.Value = string.Format("<a href=\"{0}\">{1}</a>", documentationUrl, this.ufllDocumentation1.Text);
		}
		#endregion Private Methods

		#endregion Methods

	}
	#endregion //Class

} // namespace SamplesBrowser
