// Stand-in for the vendor control library (not its code): an Office-style navigation bar: its items (image and text as the display style and text placement ask) are drawn one after another along the bar, an overflow button lists those MaxVisibleItems leaves off; a click selects an item, hovering one opens its peek (a popup with a caption, the caption buttons and the control the PeekOpening handler hands over) on its preferred side.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.Peek;

namespace Infragistics.Win.UltraWinOfficeNavBar
{
	public class UltraOfficeNavBar : UltraControlBase, ISupportInitialize
	{
		private NavBarItem selectedItem;
		private NavBarItem hoverItem;
		private Form peekForm;
		private NavBarItem peekItem;
		private Control peekContentParent;
		private readonly Timer showTimer = new Timer();
		/// <summary>Watches the pointer while a peek is open, for AutoHideDelay.</summary>
		private readonly Timer hideTimer = new Timer { Interval = 100 };
		/// <summary>When (Environment.TickCount) the pointer was last over the open peek or its item.</summary>
		private int pointerLastOverPeek;

		public UltraOfficeNavBar()
		{
			this.Items = new NavBarItemsCollection(this);
			this.ItemSettings.Owner = this;
			this.showTimer.Tick += (sender, e) =>
			{
				this.showTimer.Stop();
				if (this.hoverItem != null)
					this.OpenPeek(this.hoverItem);
			};
			this.hideTimer.Tick += (sender, e) => this.AutoHidePeek();
		}

		public event EventHandler<SelectedItemChangedEventArgs> SelectedItemChanged;
		public event EventHandler<PeekOpeningEventArgs> PeekOpening;
		public event EventHandler<PeekClosedEventArgs> PeekClosed;
		public event EventHandler<PeekButtonClickedEventArgs> PeekButtonClicked;

		public NavBarItemsCollection Items { get; private set; }
		public NavBarItemSettings ItemSettings { get; } = new NavBarItemSettings();
		public NavBarStyle Style { get { return this.style; } set { this.style = value; this.Invalidate(); } }
		private NavBarStyle style;
		public NavBarOrientation Orientation { get { return this.orientation; } set { this.orientation = value; this.Invalidate(); } }
		private NavBarOrientation orientation;
		public TextPlacement TextPlacement { get { return this.textPlacement; } set { this.textPlacement = value; this.Invalidate(); } }
		private TextPlacement textPlacement;
		public TextOrientation TextOrientation { get { return this.textOrientation; } set { this.textOrientation = value; this.Invalidate(); } }
		private TextOrientation textOrientation;
		public Alignment ItemAlignment { get { return this.itemAlignment; } set { this.itemAlignment = value; this.Invalidate(); } }
		private Alignment itemAlignment;
		/// <summary>Whether the overflow button shows: Always, Never, else (Auto) while MaxVisibleItems hides items.</summary>
		public OverflowVisibility OverflowVisibility { get { return this.overflowVisibility; } set { this.overflowVisibility = value; this.Invalidate(); } }
		private OverflowVisibility overflowVisibility;
		/// <summary>The end of the bar the overflow button is at (Near: the start; else the far end).</summary>
		public OverflowLocation OverflowLocation { get { return this.overflowLocation; } set { this.overflowLocation = value; this.Invalidate(); } }
		private OverflowLocation overflowLocation;
		/// <summary>Milliseconds the mouse rests on an item before its peek opens.</summary>
		public int AutoShowDelay { get; set; } = 500;
		/// <summary>Milliseconds a peek stays open once the pointer is over neither it nor its item (it also closes when it loses focus).</summary>
		public int AutoHideDelay { get; set; } = 300;
		/// <summary>How many items are shown (0: all).</summary>
		public int MaxVisibleItems { get { return this.maxVisibleItems; } set { this.maxVisibleItems = value; this.Invalidate(); } }
		private int maxVisibleItems;
		public bool UseAppStyling { get; set; } = true;

		public NavBarStyle StyleResolved
		{
			get { return this.Style == NavBarStyle.Default ? NavBarStyle.Office2013 : this.Style; }
		}

		public NavBarOrientation OrientationResolved
		{
			get { return this.Orientation == NavBarOrientation.Default ? NavBarOrientation.Horizontal : this.Orientation; }
		}

		public TextPlacement TextPlacementResolved
		{
			get { return this.TextPlacement == TextPlacement.Default ? TextPlacement.TextOnly : this.TextPlacement; }
		}

		public NavBarItem SelectedItem
		{
			get { return this.selectedItem; }
			set
			{
				if (this.selectedItem == value)
					return;
				this.selectedItem = value;
				this.Invalidate();
				if (value != null && this.SelectedItemChanged != null)
					this.SelectedItemChanged(this, new SelectedItemChangedEventArgs(value));
			}
		}

		void ISupportInitialize.BeginInit()
		{
		}

		void ISupportInitialize.EndInit()
		{
		}

		/// <summary>The items shown: the visible ones, at most MaxVisibleItems of them.</summary>
		private System.Collections.Generic.List<NavBarItem> ShownItems()
		{
			System.Collections.Generic.List<NavBarItem> shown = new System.Collections.Generic.List<NavBarItem>();
			foreach (NavBarItem item in this.Items)
				if (item.Visible && (this.MaxVisibleItems <= 0 || shown.Count < this.MaxVisibleItems))
					shown.Add(item);
			return shown;
		}

		/// <summary>The visible items MaxVisibleItems leaves off the bar (listed by the overflow button).</summary>
		private System.Collections.Generic.List<NavBarItem> OverflowItems()
		{
			System.Collections.Generic.List<NavBarItem> shown = this.ShownItems(), hidden = new System.Collections.Generic.List<NavBarItem>();
			foreach (NavBarItem item in this.Items)
				if (item.Visible && !shown.Contains(item))
					hidden.Add(item);
			return hidden;
		}

		private const int OverflowExtent = 24;

		private bool ShowsOverflow
		{
			get { return this.OverflowVisibility == OverflowVisibility.Always || this.OverflowVisibility != OverflowVisibility.Never && this.OverflowItems().Count > 0; }
		}

		/// <summary>The overflow button's rectangle: at the start of the bar for OverflowLocation Near, else at its far end.</summary>
		private Rectangle OverflowRect()
		{
			Size client = this.ClientSize;
			bool near = this.OverflowLocation == OverflowLocation.Near;
			return this.OrientationResolved == NavBarOrientation.Horizontal
				? new Rectangle(near ? 0 : client.Width - OverflowExtent, 0, OverflowExtent, client.Height)
				: new Rectangle(0, near ? 0 : client.Height - OverflowExtent, client.Width, OverflowExtent);
		}

		/// <summary>The rectangle of each shown item: equal parts along the bar (less the overflow button), in item order.</summary>
		private Rectangle ItemRect(int index, int count)
		{
			bool horizontal = this.OrientationResolved == NavBarOrientation.Horizontal;
			Size client = this.ClientSize;
			int extent = 90;
			bool overflow = this.ShowsOverflow;
			int offset = overflow && this.OverflowLocation == OverflowLocation.Near ? OverflowExtent : 0;
			int length = (horizontal ? client.Width : client.Height) - (overflow ? OverflowExtent : 0);
			int start = this.ItemAlignment == Alignment.Center ? (length - extent * count) / 2
				: this.ItemAlignment == Alignment.Far ? length - extent * count : 0;
			start = offset + Math.Max(0, start) + index * extent;
			return horizontal ? new Rectangle(start, 0, extent, client.Height) : new Rectangle(0, start, client.Width, extent);
		}

		private NavBarItem ItemAt(Point point)
		{
			System.Collections.Generic.List<NavBarItem> shown = this.ShownItems();
			for (int i = 0; i < shown.Count; i++)
				if (this.ItemRect(i, shown.Count).Contains(point))
					return shown[i];
			return null;
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			System.Collections.Generic.List<NavBarItem> shown = this.ShownItems();
			for (int i = 0; i < shown.Count; i++)
			{
				NavBarItem item = shown[i];
				Rectangle rect = this.ItemRect(i, shown.Count);
				if (item == this.selectedItem)
					e.Graphics.FillRectangle(SystemBrushes.ControlLight, rect);
				this.DrawItem(e.Graphics, item, rect);
			}
			if (this.ShowsOverflow)
			{
				Rectangle overflow = this.OverflowRect();
				ControlPaint.DrawBorder3D(e.Graphics, overflow, Border3DStyle.Etched);
				TextRenderer.DrawText(e.Graphics, "\u00bb", this.Font, overflow, this.ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine);
			}
		}

		/// <summary>An item's image and text, as its display style (else the bar's) and the bar's TextPlacement ask (the text turned a
		/// quarter where TextOrientation is Vertical).</summary>
		private void DrawItem(Graphics g, NavBarItem item, Rectangle rect)
		{
			Image image = (item.Settings.ItemAppearances.Appearance.Image ?? this.ItemSettings.ItemAppearances.Appearance.Image) as Image;
			ItemDisplayStyle display = item.Settings.DisplayStyle != ItemDisplayStyle.Default ? item.Settings.DisplayStyle : this.ItemSettings.DisplayStyle;
			TextPlacement placement = this.TextPlacementResolved;
			bool showImage = image != null && (display == ItemDisplayStyle.Image || display == ItemDisplayStyle.ImageAndText || display == ItemDisplayStyle.Default && placement != TextPlacement.TextOnly);
			bool showText = !showImage || display == ItemDisplayStyle.Text || display == ItemDisplayStyle.ImageAndText || display == ItemDisplayStyle.Default && placement != TextPlacement.ImageOnly;
			Rectangle textRect = rect;
			if (showImage)
			{
				Size size = image.Size;
				Point center = new Point(rect.X + (rect.Width - size.Width) / 2, rect.Y + (rect.Height - size.Height) / 2);
				Rectangle imageRect = new Rectangle(center, size);
				if (showText)
				{
					if (placement == TextPlacement.ImageAboveText || placement == TextPlacement.TextAboveImage)
					{
						bool above = placement == TextPlacement.ImageAboveText;
						imageRect.Y = above ? rect.Y + 4 : rect.Bottom - size.Height - 4;
						textRect = above ? Rectangle.FromLTRB(rect.X, imageRect.Bottom, rect.Right, rect.Bottom) : Rectangle.FromLTRB(rect.X, rect.Y, rect.Right, imageRect.Y);
					}
					else
					{
						bool left = placement != TextPlacement.TextToLeftOfImage;
						imageRect.X = left ? rect.X + 4 : rect.Right - size.Width - 4;
						textRect = left ? Rectangle.FromLTRB(imageRect.Right, rect.Y, rect.Right, rect.Bottom) : Rectangle.FromLTRB(rect.X, rect.Y, imageRect.X, rect.Bottom);
					}
				}
				g.DrawImage(image, imageRect);
			}
			if (!showText)
				return;
			Color color = item == this.selectedItem ? SystemColors.HotTrack : this.ForeColor;
			TextFormatFlags flags = TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine;
			if (this.TextOrientation != TextOrientation.Vertical)
			{
				TextRenderer.DrawText(g, item.Text ?? item.Key, this.Font, textRect, color, flags);
				return;
			}
			System.Drawing.Drawing2D.GraphicsState state = g.Save();
			g.TranslateTransform(textRect.Right, textRect.Top);
			g.RotateTransform(90);
			TextRenderer.DrawText(g, item.Text ?? item.Key, this.Font, new Rectangle(0, 0, textRect.Height, textRect.Width), color, flags);
			g.Restore(state);
		}

		protected override void OnMouseClick(MouseEventArgs e)
		{
			base.OnMouseClick(e);
			// The overflow button lists the items left off the bar; picking one selects it.
			if (this.ShowsOverflow && this.OverflowRect().Contains(e.Location))
			{
				ContextMenuStrip menu = new ContextMenuStrip();
				foreach (NavBarItem hidden in this.OverflowItems())
				{
					NavBarItem picked = hidden;
					ToolStripMenuItem entry = new ToolStripMenuItem(hidden.Text ?? hidden.Key) { Checked = hidden == this.selectedItem };
					entry.Click += (sender, args) => this.SelectedItem = picked;
					menu.Items.Add(entry);
				}
				menu.Show(this, e.Location);
				return;
			}
			NavBarItem item = this.ItemAt(e.Location);
			if (item != null)
			{
				this.ClosePeek();
				this.SelectedItem = item;
			}
		}

		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove(e);
			NavBarItem item = this.ItemAt(e.Location);
			if (item == this.hoverItem)
				return;
			this.hoverItem = item;
			this.showTimer.Stop();
			if (item != null && item != this.peekItem && this.ItemSettings.DisplayPeekOnHover != DefaultableBoolean.False)
			{
				this.showTimer.Interval = Math.Max(1, this.AutoShowDelay);
				this.showTimer.Start();
			}
		}

		protected override void OnMouseLeave(EventArgs e)
		{
			base.OnMouseLeave(e);
			this.hoverItem = null;
			this.showTimer.Stop();
		}

		/// <summary>Raises PeekOpening and shows the control its handler hands over above the item, with the item's caption and the caption buttons.</summary>
		internal void OpenPeek(NavBarItem item)
		{
			this.ClosePeek();
			PeekOpeningEventArgs e = new PeekOpeningEventArgs(item);
			if (this.PeekOpening != null)
				this.PeekOpening(this, e);
			if (e.Cancel || e.PeekContent == null)
				return;

			Form peek = new Form { FormBorderStyle = FormBorderStyle.FixedToolWindow, ShowInTaskbar = false, StartPosition = FormStartPosition.Manual, Text = string.Empty };
			Panel caption = new Panel { Dock = DockStyle.Top, Height = 28 };
			Label captionText = new Label { Dock = DockStyle.Fill, TextAlign = ContentAlignment.MiddleCenter, Text = item.PeekCaption };
			caption.Controls.Add(captionText);
			foreach (PeekCaptionEditorButton button in this.ItemSettings.PeekCaptionButtonsLeft)
				caption.Controls.Add(this.CaptionButton(item, button, captionText, DockStyle.Left));
			foreach (PeekCaptionEditorButton button in this.ItemSettings.PeekCaptionButtonsRight)
				caption.Controls.Add(this.CaptionButton(item, button, captionText, DockStyle.Right));

			this.peekContentParent = e.PeekContent.Parent;
			Size size = e.PeekContent.Size;
			e.PeekContent.Dock = DockStyle.Fill;
			peek.Controls.Add(e.PeekContent);
			peek.Controls.Add(caption);
			peek.ClientSize = new Size(Math.Max(size.Width, 200), Math.Max(size.Height, 100) + caption.Height);
			// The peek opens on the item's side its PeekPreferredLocation (else the bar's) names; by default above a horizontal bar's
			// item and right of a vertical bar's.
			Rectangle itemRect = this.RectangleToScreen(this.ItemRect(this.ShownItems().IndexOf(item), this.ShownItems().Count));
			PeekLocation where = item.Settings.PeekPreferredLocation != PeekLocation.Default ? item.Settings.PeekPreferredLocation : this.ItemSettings.PeekPreferredLocation;
			if (where == PeekLocation.Default)
				where = this.OrientationResolved == NavBarOrientation.Horizontal ? PeekLocation.AboveItem : PeekLocation.RightOfItem;
			peek.Location = where == PeekLocation.BelowItem ? new Point(itemRect.X, itemRect.Bottom)
				: where == PeekLocation.LeftOfItem ? new Point(Math.Max(0, itemRect.X - peek.Width), itemRect.Y)
				: where == PeekLocation.RightOfItem ? new Point(itemRect.Right, itemRect.Y)
				: new Point(itemRect.X, Math.Max(0, itemRect.Y - peek.Height));
			peek.Deactivate += (sender, args) => this.ClosePeek();
			// Closed by its own close box: the content still goes back to its parent before the form disposes it with itself.
			peek.FormClosed += (sender, args) => { if (this.peekForm == peek) this.ClosePeek(false); };

			this.peekForm = peek;
			this.peekItem = item;
			peek.Show(this.FindForm());
			this.pointerLastOverPeek = Environment.TickCount;
			this.hideTimer.Start();
		}

		/// <summary>Closes the open peek once the pointer has been away from it and its item for AutoHideDelay.</summary>
		private void AutoHidePeek()
		{
			if (this.peekForm == null)
			{
				this.hideTimer.Stop();
				return;
			}
			Point pointer = Cursor.Position;
			if (this.peekForm.Bounds.Contains(pointer) || this.ItemAt(this.PointToClient(pointer)) == this.peekItem)
				this.pointerLastOverPeek = Environment.TickCount;
			else if (Environment.TickCount - this.pointerLastOverPeek >= this.AutoHideDelay)
				this.ClosePeek();
		}

		private Button CaptionButton(NavBarItem item, PeekCaptionEditorButton button, Label captionText, DockStyle dock)
		{
			Button control = new Button { Dock = dock, Width = 28, Text = button.Text ?? (dock == DockStyle.Left ? "<" : ">"), Tag = button };
			control.Click += (sender, e) =>
			{
				PeekButtonClickedEventArgs args = new PeekButtonClickedEventArgs(item, button);
				if (this.PeekButtonClicked != null)
					this.PeekButtonClicked(this, args);
				if (args.ClosePeek)
					this.ClosePeek();
				else
					captionText.Text = item.PeekCaption;
			};
			return control;
		}

		/// <summary>Closes the open peek, gives its content back to the control it came from, and raises PeekClosed.</summary>
		internal void ClosePeek(bool closeForm = true)
		{
			Form peek = this.peekForm;
			NavBarItem item = this.peekItem;
			if (peek == null)
				return;
			this.peekForm = null;
			this.peekItem = null;
			foreach (Control control in new System.Collections.ArrayList(peek.Controls))
			{
				if (control is Panel)
					continue;
				control.Dock = DockStyle.None;
				peek.Controls.Remove(control);
				if (this.peekContentParent != null && !this.peekContentParent.IsDisposed)
					this.peekContentParent.Controls.Add(control);
			}
			if (closeForm)
			{
				peek.Close();
				peek.Dispose();
			}
			if (this.PeekClosed != null)
				this.PeekClosed(this, new PeekClosedEventArgs(item));
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				this.showTimer.Dispose();
				this.hideTimer.Dispose();
				this.ClosePeek();
			}
			base.Dispose(disposing);
		}
	}
}
