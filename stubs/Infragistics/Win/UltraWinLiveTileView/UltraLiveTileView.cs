// Stand-in for the vendor control library (not its code): a control that shows tiles in captioned groups (plain control, no tile drawing).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinLiveTileView
{
	public class UltraLiveTileView : Control, ISupportInitialize, IPropChangeNotify
	{
		private TileGroupsCollection groups;
		private UltraLiveTileViewMetrics metrics;
		private Internal.Metrics internalMetrics;
		private Internal.TileFrameManager frameManager;
		private ApplicationBar applicationBar;
		private TileAppearanceSet tileAppearance;
		private AppearancesCollection appearances;
		private UltraLiveTileViewScrollBarLook scrollBarLook;
		private readonly SelectedTilesCollection selectedTiles = new SelectedTilesCollection();
		private CultureInfo culture;

		public event TileClickHandler TileClick;
		public event ExpandedStateChangingHandler ExpandedStateChanging;
		public event TileDraggingHandler TileDragging;
		public event ApplicationBarInitializingHandler ApplicationBarInitializing;
		public event ApplicationBarButtonClickHandler ApplicationBarButtonClick;
		public event GroupEnteringEditModeHandler GroupEnteringEditMode;

		public TileGroupsCollection Groups
		{
			get { return this.groups ?? (this.groups = new TileGroupsCollection(this)); }
		}

		public UltraLiveTileViewMetrics Metrics
		{
			get { return this.metrics ?? (this.metrics = new UltraLiveTileViewMetrics(this)); }
		}

		internal Internal.Metrics InternalMetrics
		{
			get { return this.internalMetrics ?? (this.internalMetrics = new Internal.Metrics()); }
		}

		internal Internal.TileFrameManager FrameManager
		{
			get { return this.frameManager ?? (this.frameManager = new Internal.TileFrameManager()); }
		}

		public Appearance Appearance { get; set; }

		public ApplicationBar ApplicationBar
		{
			get { return this.applicationBar ?? (this.applicationBar = new ApplicationBar()); }
		}

		public TileAppearanceSet TileAppearance
		{
			get { return this.tileAppearance ?? (this.tileAppearance = new TileAppearanceSet()); }
		}

		internal bool HasTileAppearance
		{
			get { return this.tileAppearance != null; }
		}

		public AppearancesCollection Appearances
		{
			get { return this.appearances ?? (this.appearances = new AppearancesCollection()); }
		}

		public UltraLiveTileViewScrollBarLook ScrollBarLook
		{
			get { return this.scrollBarLook ?? (this.scrollBarLook = new UltraLiveTileViewScrollBarLook()); }
		}

		public SelectedTilesCollection SelectedTiles
		{
			get { return this.selectedTiles; }
		}

		public ResolutionScale ResolutionScale { get; set; } = ResolutionScale.Scale100Percent;
		public bool Expanded { get; set; } = true;
		public bool DpiAware { get; set; }
		public Color ImageTransparentColor { get; set; } = Color.Transparent;
		public ImageScaling ImageScaling { get; set; }
		public LeftClickInCustomizeModeBehavior LeftClickInCustomizeModeBehavior { get; set; }
		public Color SelectionCheckmarkColor { get; set; }
		public TileSelection TileSelection { get; set; }
		public DefaultableBoolean UseFlatMode { get; set; }
		public DefaultableBoolean UseOsThemes { get; set; }
		public IUIElementCreationFilter CreationFilter { get; set; }
		public IUIElementDrawFilter DrawFilter { get; set; }

		public CultureInfo Culture
		{
			get { return this.culture ?? CultureInfo.CurrentCulture; }
			set { this.culture = value; }
		}

		internal bool IsInitializing { get; private set; }

		public void BeginInit()
		{
			this.IsInitializing = true;
		}

		public void EndInit()
		{
			this.IsInitializing = false;
		}

		void IPropChangeNotify.RaisePropChange(PropChangeInfo propChange)
		{
			this.Invalidate();
		}

		protected virtual void OnTileClick(TileClickEventArgs e)
		{
			if (this.TileClick != null)
				this.TileClick(this, e);
		}

		protected virtual void OnExpandedStateChanging(ExpandedStateChangingEventArgs e)
		{
			if (this.ExpandedStateChanging != null)
				this.ExpandedStateChanging(this, e);
		}

		protected virtual void OnTileDragging(TileDraggingEventArgs e)
		{
			if (this.TileDragging != null)
				this.TileDragging(this, e);
		}

		protected virtual void OnApplicationBarInitializing(ApplicationBarInitializingEventArgs e)
		{
			if (this.ApplicationBarInitializing != null)
				this.ApplicationBarInitializing(this, e);
		}

		protected virtual void OnApplicationBarButtonClick(ApplicationBarButtonClickEventArgs e)
		{
			if (this.ApplicationBarButtonClick != null)
				this.ApplicationBarButtonClick(this, e);
		}

		protected virtual void OnGroupEnteringEditMode(GroupEnteringEditModeEventArgs e)
		{
			if (this.GroupEnteringEditMode != null)
				this.GroupEnteringEditMode(this, e);
		}
	}
}
