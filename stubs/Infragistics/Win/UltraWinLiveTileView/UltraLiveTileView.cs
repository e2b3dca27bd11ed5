// Stand-in for the vendor control library (not its code): a control that shows tiles in captioned groups (drawn plainly: group captions and tile boxes of their size and colour with their text; a click raises TileClick; a right click selects a tile and shows its application bar; the zoom button collapses and expands the view).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Linq;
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
			get { return this.frameManager ?? (this.frameManager = new Internal.TileFrameManager(this)); }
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

		private ResolutionScale resolutionScale = ResolutionScale.Scale100Percent;

		/// <summary>The display scale the tiles are sized for (Metrics of that scale); a change repaints them.</summary>
		public ResolutionScale ResolutionScale
		{
			get { return this.resolutionScale; }
			set
			{
				this.resolutionScale = value;
				this.Invalidate();
			}
		}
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

		// Plain drawing: each group's caption on a line, then its tiles as boxes of their size (Metrics of the
		// resolution scale) flowing left to right (title and further text lines); the mouse wheel scrolls.
		private const int TilePadding = 8;
		private int scrollOffset;

		/// <summary>The size of a tile of the size at the current resolution scale (small tiles, spaced, make up the others).</summary>
		internal Size GetTileSize(TileSize size)
		{
			// The collapsed overview takes the collapsed metrics' sizes.
			ResolutionDependentMetrics metrics = this.Metrics[this.ResolutionScale];
			int small = this.expanded ? metrics.TileSizeSmall : this.Metrics.TileSizeSmallCollapsed;
			Size wide = this.expanded ? metrics.TileSizeWide : this.Metrics.TileSizeWideCollapsed;
			switch (size)
			{
				case TileSize.Small:
				case TileSize.OneByOne:
					return new Size(small, small);
				case TileSize.Wide:
				case TileSize.FourByTwo:
					return wide;
				case TileSize.Large:
					return this.expanded ? metrics.TileSizeLarge : this.Metrics.TileSizeLargeCollapsed;
				case TileSize.FourByOne:
					return new Size(wide.Width, small);
				default:
					return this.expanded ? metrics.TileSizeMedium : this.Metrics.TileSizeMediumCollapsed;
			}
		}

		/// <summary>The bounds of each group caption (key TileGroup) and tile (key TileBase) in client coordinates.</summary>
		private List<KeyValuePair<object, Rectangle>> GetItemBounds(out int contentHeight)
		{
			List<KeyValuePair<object, Rectangle>> items = new List<KeyValuePair<object, Rectangle>>();
			int spacing = this.expanded ? this.Metrics[this.ResolutionScale].TileSpacing : this.Metrics.TileSpacingCollapsed;
			int width = Math.Max(this.ClientSize.Width - 2 * TilePadding - (this.scrollBar != null && this.scrollBar.Visible ? this.scrollBar.Width : 0), 1);
			int y = TilePadding - this.scrollOffset;
			foreach (TileGroup group in this.Groups)
			{
				int captionHeight = this.Font.Height + TilePadding;
				items.Add(new KeyValuePair<object, Rectangle>(group, new Rectangle(TilePadding, y, width, captionHeight)));
				y += captionHeight;
				int x = TilePadding;
				int rowHeight = 0;
				foreach (TileBase tile in group.Tiles)
				{
					Size size = this.GetTileSize(tile.CurrentSizeResolved);
					if (x > TilePadding && x + size.Width > TilePadding + width)
					{
						x = TilePadding;
						y += rowHeight + spacing;
						rowHeight = 0;
					}
					items.Add(new KeyValuePair<object, Rectangle>(tile, new Rectangle(new Point(x, y), size)));
					x += size.Width + spacing;
					rowHeight = Math.Max(rowHeight, size.Height);
				}
				if (group.Tiles.Count > 0)
					y += rowHeight + spacing;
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

		/// <summary>The content a live tile shows: the shown frame of its size's frames, else the first frame of the first of the large, wide and medium frames that has content.</summary>
		private static LiveTileContentBase GetTileContent(TileBase tile)
		{
			LiveTile liveTile = tile as LiveTile;
			if (liveTile == null)
				return null;
			LiveTileView view = liveTile.DefaultView;
			foreach (IFramesCollection frames in new IFramesCollection[] { view.CurrentFrames, view.LargeFrames, view.WideFrames, view.MediumFrames })
			{
				LiveTileContentBase content = frames != null ? frames.GetContent(frames == view.CurrentFrames ? view.CurrentFrameIndex : 0) : null;
				if (content != null && (content.Elements.Count > 0 || content.GetTemplateTexts().Count > 0))
					return content;
			}
			return null;
		}

		/// <summary>The texts a tile shows: a static tile's text, else the text elements or template texts of a live tile's content; the key when there are none.</summary>
		private static List<string> GetTileTexts(TileBase tile, LiveTileContentBase content)
		{
			List<string> texts = new List<string>();
			StaticTile staticTile = tile as StaticTile;
			if (staticTile != null && !string.IsNullOrEmpty(staticTile.DefaultView.Text))
				texts.Add(staticTile.DefaultView.Text);
			if (content != null)
			{
				foreach (LiveTileContentElementBase element in content.Elements)
				{
					LiveTileContentTextElement textElement = element as LiveTileContentTextElement;
					if (textElement != null && !string.IsNullOrEmpty(textElement.Text))
						texts.Add(textElement.Text);
				}
				texts.AddRange(content.GetTemplateTexts());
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

		/// <summary>Whether a group caption or tile is at the point.</summary>
		private bool GetItemBoundsAt(Point point)
		{
			int contentHeight;
			return this.GetItemBounds(out contentHeight).Exists(item => item.Value.Contains(point));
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

		/// <summary>The first colour set: a tile's, its content's, else the window colour.</summary>
		private static Color GetTileBackColor(TileBase tile, LiveTileContentBase content)
		{
			foreach (Color color in new Color[] { tile.Appearance.Normal.BackColor, content != null ? content.Appearance.Normal.BackColor : Color.Empty })
				if (!color.IsEmpty && color.A > 0)
					return color;
			return SystemColors.Window;
		}

		/// <summary>Draws the tiles on the view's back colour (its Appearance's, where set): each tile in its back colour with
		/// its texts (light on a dark colour), custom content's text elements at their bounds scaled from the content's design
		/// metrics; a selected tile has a thick border in its selected border colour.</summary>
		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			Color backColor = this.Appearance != null && !this.Appearance.BackColor.IsEmpty ? this.Appearance.BackColor : this.BackColor;
			if (backColor != this.BackColor)
				using (SolidBrush brush = new SolidBrush(backColor))
					e.Graphics.FillRectangle(brush, this.ClientRectangle);
			Color captionColor = backColor.GetBrightness() < 0.5f ? Color.White : this.ForeColor;
			int tileSizeSmall = this.Metrics[this.ResolutionScale].TileSizeSmall;
			this.painted = true;
			using (Font titleFont = new Font(this.Font, FontStyle.Bold))
			{
				foreach (KeyValuePair<object, Rectangle> item in this.ArrangeItems())
				{
					Rectangle bounds = item.Value;
					if (bounds.Bottom < 0 || bounds.Top > this.ClientSize.Height)
						continue;
					TileGroup group = item.Key as TileGroup;
					if (group != null)
					{
						TextRenderer.DrawText(e.Graphics, group.Text ?? group.Key, titleFont, bounds, captionColor, TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix);
						continue;
					}
					TileBase tile = (TileBase)item.Key;
					LiveTileContentBase content = GetTileContent(tile);
					Color fill = GetTileBackColor(tile, content);
					Color textColor = fill.GetBrightness() < 0.5f ? Color.White : SystemColors.WindowText;
					using (SolidBrush brush = new SolidBrush(fill))
						e.Graphics.FillRectangle(brush, bounds);
					if (this.selectedTiles.Contains(tile))
					{
						Color selectedColor = tile.Appearance.Selected.BorderColor.IsEmpty ? SystemColors.Highlight : tile.Appearance.Selected.BorderColor;
						using (Pen pen = new Pen(selectedColor, 4))
							e.Graphics.DrawRectangle(pen, bounds.X + 2, bounds.Y + 2, bounds.Width - 4, bounds.Height - 4);
					}
					else
						e.Graphics.DrawRectangle(SystemPens.ControlDark, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1);
					if (!this.expanded)
						continue;
					if (content != null && content.Elements.Count > 0 && !content.Elements.Any(element => element.Bounds.IsEmpty))
					{
						float scale = content.DesignMetrics.TileSizeSmall > 0 ? (float)tileSizeSmall / content.DesignMetrics.TileSizeSmall : 1f;
						foreach (LiveTileContentElementBase element in content.Elements)
						{
							LiveTileContentTextElement textElement = element as LiveTileContentTextElement;
							if (textElement == null || string.IsNullOrEmpty(textElement.Text))
								continue;
							Rectangle elementBounds = Rectangle.Intersect(bounds, new Rectangle(bounds.X + (int)(element.Bounds.X * scale), bounds.Y + (int)(element.Bounds.Y * scale), (int)(element.Bounds.Width * scale), (int)(element.Bounds.Height * scale)));
							float points = textElement.Appearance.FontData.SizeInPoints;
							using (Font font = new Font(this.Font.FontFamily, points > 0 ? points * scale : this.Font.SizeInPoints))
								TextRenderer.DrawText(e.Graphics, textElement.Text, font, elementBounds, textColor, TextFormatFlags.Left | TextFormatFlags.WordBreak | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix);
						}
						continue;
					}
					List<string> texts = GetTileTexts(tile, content);
					Rectangle textBounds = Rectangle.Inflate(bounds, -TilePadding / 2, -TilePadding / 2);
					// A tile's only text wraps over the tile.
					Rectangle titleBounds = new Rectangle(textBounds.X, textBounds.Y, textBounds.Width, texts.Count == 1 ? textBounds.Height : this.Font.Height + 2);
					TextRenderer.DrawText(e.Graphics, texts[0], titleFont, titleBounds, textColor, TextFormatFlags.Left | TextFormatFlags.WordBreak | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix);
					if (texts.Count > 1)
					{
						Rectangle detailBounds = Rectangle.FromLTRB(textBounds.Left, titleBounds.Bottom + 2, textBounds.Right, textBounds.Bottom);
						TextRenderer.DrawText(e.Graphics, string.Join(Environment.NewLine, texts.GetRange(1, texts.Count - 1)), this.Font, detailBounds, textColor, TextFormatFlags.Left | TextFormatFlags.WordBreak | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix);
					}
				}
			}
			Rectangle zoom = this.ZoomButtonBounds;
			ControlPaint.DrawButton(e.Graphics, zoom, ButtonState.Normal);
			TextRenderer.DrawText(e.Graphics, this.expanded ? "-" : "+", this.Font, zoom, SystemColors.ControlText, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.NoPadding);
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			this.Focus();
			base.OnMouseDown(e);
		}

		/// <summary>The zoom button at the bottom right corner: "-" collapses the view to its overview, "+" expands it.</summary>
		private Rectangle ZoomButtonBounds
		{
			get
			{
				int right = this.ClientSize.Width - (this.scrollBar != null && this.scrollBar.Visible ? this.scrollBar.Width : 0);
				int bottom = this.ClientSize.Height - (this.applicationBarPanel != null ? this.applicationBarPanel.Height : 0);
				return new Rectangle(right - 22, bottom - 22, 20, 20);
			}
		}

		/// <summary>A left click on a tile raises TileClick for it; a right click selects or deselects it (only it, with
		/// TileSelection OnlyOne; none when Disabled), raises TileSelectionChanged and shows the application bar for the
		/// selected tile.</summary>
		protected override void OnMouseClick(MouseEventArgs e)
		{
			base.OnMouseClick(e);
			// The zoom button toggles the overview; in the overview a click on a group or tile expands the view again.
			if (e.Button == MouseButtons.Left && (this.ZoomButtonBounds.Contains(e.Location) || !this.expanded && this.GetItemBoundsAt(e.Location)))
			{
				this.Expanded = !this.expanded;
				return;
			}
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
			this.Invalidate();
		}

		protected override void OnMouseWheel(MouseEventArgs e)
		{
			base.OnMouseWheel(e);
			int contentHeight;
			this.scrollOffset = Math.Max(0, this.scrollOffset - Math.Sign(e.Delta) * 3 * this.Font.Height);
			this.GetItemBounds(out contentHeight);
			this.Invalidate();
		}

		private VScrollBar scrollBar;
		private bool painted;
		private object revealItem;

		/// <summary>A group or tile added once the view has shown is scrolled into view at the next paint.</summary>
		internal void OnItemAdded(object item)
		{
			if (this.painted)
				this.revealItem = item;
			this.Invalidate();
		}

		/// <summary>The items' bounds after scrolling an added item into view; shows the vertical scroll bar while the
		/// groups are taller than the view.</summary>
		private List<KeyValuePair<object, Rectangle>> ArrangeItems()
		{
			int contentHeight;
			List<KeyValuePair<object, Rectangle>> items = this.GetItemBounds(out contentHeight);
			bool show = contentHeight > this.ClientSize.Height;
			if (show && this.scrollBar == null)
			{
				this.scrollBar = new VScrollBar { Dock = DockStyle.Right, Visible = false };
				this.scrollBar.Scroll += (sender, e) =>
				{
					this.scrollOffset = e.NewValue;
					this.Invalidate();
				};
				this.Controls.Add(this.scrollBar);
			}
			if (this.scrollBar != null && this.scrollBar.Visible != show)
			{
				this.scrollBar.Visible = show;
				items = this.GetItemBounds(out contentHeight);
			}
			KeyValuePair<object, Rectangle> reveal = items.Find(item => item.Key == this.revealItem);
			this.revealItem = null;
			if (reveal.Key != null && (reveal.Value.Bottom > this.ClientSize.Height || reveal.Value.Top < 0))
			{
				this.scrollOffset = Math.Max(0, this.scrollOffset + (reveal.Value.Top < 0 ? reveal.Value.Top : reveal.Value.Bottom - this.ClientSize.Height) + Math.Sign(reveal.Value.Top) * TilePadding);
				items = this.GetItemBounds(out contentHeight);
			}
			if (show)
			{
				this.scrollBar.Maximum = Math.Max(0, contentHeight - 1);
				this.scrollBar.LargeChange = Math.Max(1, this.ClientSize.Height);
				this.scrollBar.SmallChange = 3 * this.Font.Height;
				this.scrollBar.Value = Math.Min(this.scrollOffset, Math.Max(0, contentHeight - this.ClientSize.Height));
			}
			return items;
		}

		protected override void OnResize(EventArgs e)
		{
			base.OnResize(e);
			this.Invalidate();
		}

		/// <summary>The live tiles' frames turn while the control is on screen.</summary>
		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			this.FrameManager.Start();
		}

		protected override void OnHandleDestroyed(EventArgs e)
		{
			this.FrameManager.Stop();
			base.OnHandleDestroyed(e);
		}
	}
}
