// Stand-in for the vendor control library (not its code): a control that shows tiles in captioned groups (drawn plainly: group captions and tile boxes with their text; a click raises TileClick; a right click selects a tile and shows its application bar).
using System;
using System.Collections.Generic;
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
		public event TileSelectionChangedHandler TileSelectionChanged;
		public event ExpandedStateChangedHandler ExpandedStateChanged;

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
		private bool expanded = true;

		/// <summary>Whether the tiles show expanded (else the collapsed overview); a change raises ExpandedStateChanging, which can cancel it, then ExpandedStateChanged.</summary>
		public bool Expanded
		{
			get { return this.expanded; }
			set
			{
				if (value == this.expanded)
					return;
				ExpandedStateChangingEventArgs changing = new ExpandedStateChangingEventArgs();
				this.OnExpandedStateChanging(changing);
				if (changing.Cancel)
					return;
				this.expanded = value;
				this.Invalidate();
				this.OnExpandedStateChanged(new ExpandedStateChangedEventArgs());
			}
		}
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

		protected virtual void OnExpandedStateChanged(ExpandedStateChangedEventArgs e)
		{
			if (this.ExpandedStateChanged != null)
				this.ExpandedStateChanged(this, e);
		}

		protected virtual void OnTileSelectionChanged(TileSelectionChangedEventArgs e)
		{
			if (this.TileSelectionChanged != null)
				this.TileSelectionChanged(this, e);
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

		// Plain drawing: each group's caption on a line, then its tiles as boxes of one fixed size
		// (title and further text lines) flowing left to right; the mouse wheel scrolls.
		private const int TilePadding = 8;
		private int scrollOffset;

		private int TileWidth
		{
			get { return 16 * this.Font.Height; }
		}

		private int TileHeight
		{
			get { return 5 * this.Font.Height + TilePadding; }
		}

		/// <summary>The bounds of each group caption (key TileGroup) and tile (key TileBase) in client coordinates.</summary>
		private List<KeyValuePair<object, Rectangle>> GetItemBounds(out int contentHeight)
		{
			List<KeyValuePair<object, Rectangle>> items = new List<KeyValuePair<object, Rectangle>>();
			int width = Math.Max(this.ClientSize.Width - 2 * TilePadding, this.TileWidth);
			int y = TilePadding - this.scrollOffset;
			foreach (TileGroup group in this.Groups)
			{
				int captionHeight = this.Font.Height + TilePadding;
				items.Add(new KeyValuePair<object, Rectangle>(group, new Rectangle(TilePadding, y, width, captionHeight)));
				y += captionHeight;
				int x = TilePadding;
				foreach (TileBase tile in group.Tiles)
				{
					if (x > TilePadding && x + this.TileWidth > TilePadding + width)
					{
						x = TilePadding;
						y += this.TileHeight + TilePadding;
					}
					items.Add(new KeyValuePair<object, Rectangle>(tile, new Rectangle(x, y, this.TileWidth, this.TileHeight)));
					x += this.TileWidth + TilePadding;
				}
				if (group.Tiles.Count > 0)
					y += this.TileHeight + TilePadding;
				y += TilePadding;
			}
			contentHeight = y + this.scrollOffset;
			int maximum = Math.Max(0, contentHeight - this.ClientSize.Height);
			if (this.scrollOffset > maximum)
			{
				this.scrollOffset = maximum;
				return this.GetItemBounds(out contentHeight);
			}
			return items;
		}

		/// <summary>The texts a tile shows: a static tile's text, else the text elements of a live tile's first frame (its size's frames first); the key when there are none.</summary>
		private static List<string> GetTileTexts(TileBase tile)
		{
			List<string> texts = new List<string>();
			StaticTile staticTile = tile as StaticTile;
			if (staticTile != null && !string.IsNullOrEmpty(staticTile.DefaultView.Text))
				texts.Add(staticTile.DefaultView.Text);
			LiveTile liveTile = tile as LiveTile;
			if (liveTile != null)
			{
				LiveTileView view = liveTile.DefaultView;
				foreach (IFramesCollection frames in new IFramesCollection[] { view.CurrentFrames, view.LargeFrames, view.WideFrames, view.MediumFrames })
				{
					LiveTileContentBase content = frames != null ? frames.GetContent(0) : null;
					if (content == null)
						continue;
					foreach (LiveTileContentElementBase element in content.Elements)
					{
						LiveTileContentTextElement textElement = element as LiveTileContentTextElement;
						if (textElement != null && !string.IsNullOrEmpty(textElement.Text))
							texts.Add(textElement.Text);
					}
					if (texts.Count > 0)
						break;
				}
			}
			if (texts.Count == 0)
				texts.Add(tile.Key ?? string.Empty);
			return texts;
		}

		public bool AnimationEnabled { get; set; } = true;

		/// <summary>The tile at the point (client coordinates), or null.</summary>
		public TileBase TileFromPoint(Point point)
		{
			return this.GetTileFromPoint(point);
		}

		private UIElements.UltraLiveTileViewUIElement uiElement;

		/// <summary>The element covering the view; its children are the tiles' elements (made again on each use).</summary>
		public UIElements.UltraLiveTileViewUIElement UIElement
		{
			get
			{
				if (this.uiElement == null)
					this.uiElement = new UIElements.UltraLiveTileViewUIElement(this);
				this.uiElement.Rect = this.ClientRectangle;
				this.uiElement.DirtyChildElements(false);
				this.uiElement.VerifyChildElements();
				return this.uiElement;
			}
		}

		/// <summary>The bounds of each tile in client coordinates.</summary>
		internal List<KeyValuePair<object, Rectangle>> GetTileBounds()
		{
			int contentHeight;
			return this.GetItemBounds(out contentHeight).FindAll(item => item.Key is TileBase);
		}

		/// <summary>The tile at the point, or null.</summary>
		private TileBase GetTileFromPoint(Point point)
		{
			int contentHeight;
			foreach (KeyValuePair<object, Rectangle> item in this.GetItemBounds(out contentHeight))
			{
				if (item.Key is TileBase && item.Value.Contains(point))
					return (TileBase)item.Key;
			}
			return null;
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			int contentHeight;
			using (Font titleFont = new Font(this.Font, FontStyle.Bold))
			{
				foreach (KeyValuePair<object, Rectangle> item in this.GetItemBounds(out contentHeight))
				{
					Rectangle bounds = item.Value;
					if (bounds.Bottom < 0 || bounds.Top > this.ClientSize.Height)
						continue;
					TileGroup group = item.Key as TileGroup;
					if (group != null)
					{
						TextRenderer.DrawText(e.Graphics, group.Text ?? group.Key, titleFont, bounds, this.ForeColor, TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix);
						continue;
					}
					TileBase tile = (TileBase)item.Key;
					bool selected = this.selectedTiles.Contains(tile);
					Color textColor = selected ? SystemColors.HighlightText : SystemColors.WindowText;
					e.Graphics.FillRectangle(selected ? SystemBrushes.Highlight : SystemBrushes.Window, bounds);
					e.Graphics.DrawRectangle(SystemPens.ControlDark, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1);
					List<string> texts = GetTileTexts(tile);
					Rectangle textBounds = Rectangle.Inflate(bounds, -TilePadding / 2, -TilePadding / 2);
					Rectangle titleBounds = new Rectangle(textBounds.X, textBounds.Y, textBounds.Width, this.Font.Height + 2);
					TextRenderer.DrawText(e.Graphics, texts[0], titleFont, titleBounds, textColor, TextFormatFlags.Left | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix);
					if (texts.Count > 1)
					{
						Rectangle detailBounds = Rectangle.FromLTRB(textBounds.Left, titleBounds.Bottom + 2, textBounds.Right, textBounds.Bottom);
						TextRenderer.DrawText(e.Graphics, string.Join(Environment.NewLine, texts.GetRange(1, texts.Count - 1)), this.Font, detailBounds, textColor, TextFormatFlags.Left | TextFormatFlags.WordBreak | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix);
					}
				}
			}
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			this.Focus();
			base.OnMouseDown(e);
		}

		/// <summary>A left click on a tile raises TileClick for it; a right click selects or deselects it (only it, with
		/// TileSelection OnlyOne; none when Disabled), raises TileSelectionChanged and shows the application bar for the
		/// selected tile.</summary>
		protected override void OnMouseClick(MouseEventArgs e)
		{
			base.OnMouseClick(e);
			if (e.Button == MouseButtons.Right)
			{
				// A right click on a tile selects it or takes it out of the selection.
				TileBase selected = this.GetTileFromPoint(e.Location);
				if (selected == null || this.TileSelection == TileSelection.Disabled)
					return;
				if (!this.selectedTiles.Remove(selected))
				{
					if (this.TileSelection == TileSelection.OnlyOne)
						this.selectedTiles.Clear();
					this.selectedTiles.Add(selected);
				}
				this.Invalidate();
				this.OnTileSelectionChanged(new TileSelectionChangedEventArgs(this.selectedTiles));
				this.ShowApplicationBar(this.selectedTiles.Count > 0 ? this.selectedTiles[this.selectedTiles.Count - 1] : null);
				return;
			}
			if (e.Button != MouseButtons.Left)
				return;
			TileBase tile = this.GetTileFromPoint(e.Location);
			if (tile != null)
				this.OnTileClick(new TileClickEventArgs(tile));
		}

		private FlowLayoutPanel applicationBarPanel;

		/// <summary>The bar along the bottom for the tile: ApplicationBarInitializing fills it (or cancels it); a click on
		/// one of its buttons raises ApplicationBarButtonClick. Without a selected tile there is no bar.</summary>
		private void ShowApplicationBar(TileBase tile)
		{
			if (this.applicationBarPanel != null)
			{
				this.Controls.Remove(this.applicationBarPanel);
				this.applicationBarPanel.Dispose();
				this.applicationBarPanel = null;
			}
			if (tile == null)
				return;
			ApplicationBarInitializingEventArgs initializing = new ApplicationBarInitializingEventArgs(tile, this.ApplicationBar.ShowDefaultButtons);
			this.OnApplicationBarInitializing(initializing);
			if (initializing.Cancel)
				return;
			FlowLayoutPanel bar = new FlowLayoutPanel { Name = "ApplicationBar", Dock = DockStyle.Bottom, AutoSize = true, Padding = new Padding(TilePadding) };
			Color backColor = this.ApplicationBar.Appearance.BackColor;
			bar.BackColor = backColor.IsEmpty ? SystemColors.ControlDark : backColor;
			foreach (ApplicationBarButton button in initializing.ButtonsLeft)
			{
				Button control = new Button { Text = button.Text, Image = button.Appearance.Normal.Image as Image, TextImageRelation = TextImageRelation.ImageAboveText, AutoSize = true };
				Color foreColor = this.ApplicationBar.ButtonAppearance.Normal.ForeColor;
				if (!foreColor.IsEmpty)
					control.ForeColor = foreColor;
				ApplicationBarButton clicked = button;
				control.Click += (sender, e) => this.OnApplicationBarButtonClick(new ApplicationBarButtonClickEventArgs(clicked));
				bar.Controls.Add(control);
			}
			this.Controls.Add(bar);
			this.applicationBarPanel = bar;
		}

		protected override void OnMouseWheel(MouseEventArgs e)
		{
			base.OnMouseWheel(e);
			int contentHeight;
			this.scrollOffset = Math.Max(0, this.scrollOffset - Math.Sign(e.Delta) * 3 * this.Font.Height);
			this.GetItemBounds(out contentHeight);
			this.Invalidate();
		}

		protected override void OnResize(EventArgs e)
		{
			base.OnResize(e);
			this.Invalidate();
		}
	}
}
