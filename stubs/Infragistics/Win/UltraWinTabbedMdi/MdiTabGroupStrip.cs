// Stand-in for the vendor control library (not its code): the tab strip of a tabbed MDI manager's tab group, laid over the MDI client above (or under) the group's forms.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTabs;

namespace Infragistics.Win.UltraWinTabbedMdi
{
	/// <summary>
	/// Draws the group's tabs (each its form's text, and icon where DisplayFormIcon is True) in the tab style (or the manager's
	/// view style), the selected tab raised and the active one bold, in the tab appearances' colours. A click selects a tab
	/// (activates its form); a close button (on the tabs or at the strip's end, per CloseButtonLocation) closes it per its
	/// TabCloseAction; scroll buttons scroll tabs that don't fit; the tab list button lists the tabs; a right click shows the tab's
	/// context menu; a tab dragged onto a strip moves there, and dropped on the MDI area offers a new group.
	/// </summary>
	internal class MdiTabGroupStrip : Control
	{
		/// <summary>The size of a button of the strip or a tab, larger where touch metrics apply.</summary>
		private int ButtonSize
		{
			get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 16); }
		}

		private readonly UltraTabbedMdiManager manager;
		private readonly System.Windows.Forms.ToolTip toolTip = new System.Windows.Forms.ToolTip();
		private readonly List<KeyValuePair<MdiTab, Rectangle>> tabRects = new List<KeyValuePair<MdiTab, Rectangle>>();
		private Rectangle previousButton, nextButton, listButton, closeButton;
		private int firstTab;
		private int[] widths = new int[0];
		private MdiTab hotTab, pressedTab;
		private Point pressedAt;
		private bool dragging;

		public MdiTabGroupStrip(UltraTabbedMdiManager manager, MdiTabGroup group)
		{
			this.manager = manager;
			this.Group = group;
			this.SetStyle(ControlStyles.Selectable, false);
			this.SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint, true);
		}

		private MdiTabGroup group;

		/// <summary>The group whose tabs the strip shows (a spare strip takes a new group, scrolled back to its first tab).</summary>
		public MdiTabGroup Group
		{
			get { return this.group; }
			set
			{
				this.group = value;
				this.firstTab = 0;
				this.hotTab = this.pressedTab = null;
				this.dragging = false;
			}
		}

		private MdiTabGroupSettings Settings
		{
			get { return this.Group.Settings; }
		}

		/// <summary>The first of the values that is set (not its type's default).</summary>
		internal static T Pick<T>(params T[] values)
		{
			foreach (T value in values)
				if (!EqualityComparer<T>.Default.Equals(value, default(T)))
					return value;
			return default(T);
		}

		private T TabSetting<T>(MdiTab tab, Func<MdiTabSettings, T> setting)
		{
			return this.manager.ResolveTabSetting(tab, setting);
		}

		private T GroupSetting<T>(Func<MdiTabGroupSettings, T> setting)
		{
			return Pick(setting(this.Settings), setting(this.manager.TabGroupSettings));
		}

		/// <summary>The strip's height: TabHeight where set, else the font's height and a margin (larger where touch metrics apply).</summary>
		public int PreferredHeight
		{
			get
			{
				int height = this.GroupSetting(s => s.TabHeight);
				return (height > 0 ? height : Infragistics.Win.Touch.UltraTouchProvider.Scale(this, this.Font.Height + 8)) + 3;
			}
		}

		/// <summary>A layout after touch metrics were turned on or off lays the groups out again at the strip's new height.</summary>
		protected override void OnLayout(LayoutEventArgs e)
		{
			base.OnLayout(e);
			if (this.Visible && this.Height != this.PreferredHeight)
				this.manager.LayoutTabs();
		}

		/// <summary>The width that shows the selected tab whole with the strip's buttons (a group shrunk beside a maximized one).</summary>
		public int CompressedWidth
		{
			get
			{
				MdiTab tab = this.Group.SelectedTab;
				if (tab == null)
					return this.PreferredHeight;
				DefaultableTabScrollButtons scroll = this.GroupSetting(s => s.ScrollButtons);
				int buttons = (this.CloseLocation == TabCloseButtonLocation.HeaderArea && this.manager.CanClose(tab) ? ButtonSize + 1 : 0)
					+ (this.GroupSetting(s => s.ShowTabListButton) == DefaultableBoolean.True ? ButtonSize + 1 : 0)
					+ (scroll == DefaultableTabScrollButtons.Always || this.Group.Tabs.Count > 1 && scroll != DefaultableTabScrollButtons.None ? 2 * ButtonSize + 1 : 0);
				using (Font bold = new Font(this.Font, FontStyle.Bold))
					return this.TabWidth(tab, bold) + buttons + 6;
			}
		}

		/// <summary>Whether the tabs sit under the group's forms (a bottom TabOrientation).</summary>
		public bool AtBottom
		{
			get
			{
				TabOrientation orientation = this.GroupSetting(s => s.TabOrientation);
				return orientation == TabOrientation.BottomLeft || orientation == TabOrientation.BottomRight;
			}
		}

		private bool IsSelected(MdiTab tab)
		{
			return tab == this.Group.SelectedTab;
		}

		private TabCloseButtonLocation CloseLocation
		{
			get { return this.GroupSetting(s => s.CloseButtonLocation) == TabCloseButtonLocation.Default ? TabCloseButtonLocation.HeaderArea : this.GroupSetting(s => s.CloseButtonLocation); }
		}

		/// <summary>Whether the tab shows a close button of its own (CloseButtonLocation Tab, per CloseButtonVisibility).</summary>
		private bool HasCloseButton(MdiTab tab)
		{
			if (this.CloseLocation != TabCloseButtonLocation.Tab && this.CloseLocation != TabCloseButtonLocation.Tabs || !this.manager.CanClose(tab))
				return false;
			switch (this.TabSetting(tab, s => s.CloseButtonVisibility))
			{
				case TabCloseButtonVisibility.Never: return false;
				case TabCloseButtonVisibility.WhenSelected: return this.IsSelected(tab);
				case TabCloseButtonVisibility.WhenHotTracked: return tab == this.hotTab;
				case TabCloseButtonVisibility.WhenSelectedOrHotTracked: return this.IsSelected(tab) || tab == this.hotTab;
				default: return true;
			}
		}

		private bool ShowsIcon(MdiTab tab)
		{
			return this.TabSetting(tab, s => s.DisplayFormIcon) == DefaultableBoolean.True && tab.Form.Icon != null;
		}

		private Rectangle TabCloseButton(MdiTab tab, Rectangle bounds)
		{
			int y = bounds.Y + (bounds.Height - ButtonSize) / 2;
			return this.TabSetting(tab, s => s.CloseButtonAlignment) == TabCloseButtonAlignment.BeforeContent
				? new Rectangle(bounds.X + 3, y, ButtonSize, ButtonSize) : new Rectangle(bounds.Right - ButtonSize - 3, y, ButtonSize, ButtonSize);
		}

		/// <summary>How the tabs are sized (TabSizing): Default and Fixed take the tab's TabWidth where set, AutoSize its image and text.</summary>
		private TabSizing Sizing
		{
			get { return this.GroupSetting(s => s.TabSizing); }
		}

		/// <summary>A compressed tab's width: its edges and its image (and its close button where it shows one).</summary>
		private int ImageOnlyWidth(MdiTab tab)
		{
			return 10 + (this.ShowsIcon(tab) ? 18 : 0) + (this.HasCloseButton(tab) ? ButtonSize + 2 : 0);
		}

		private int TabWidth(MdiTab tab, Font font)
		{
			int width = this.Sizing == TabSizing.AutoSize ? 0 : this.TabSetting(tab, s => s.TabWidth);
			if (width <= 0)
			{
				Size padding = this.GroupSetting(s => s.TabPadding);
				width = TextRenderer.MeasureText(tab.TextResolved ?? string.Empty, font).Width + 12 + 2 * padding.Width;
				if (this.ShowsIcon(tab))
					width += 18;
				if (this.HasCloseButton(tab))
					width += ButtonSize + 2;
			}
			int min = this.GroupSetting(s => s.MinTabWidth), max = this.GroupSetting(s => s.MaxTabWidth);
			if (max > 0)
				width = Math.Min(width, max);
			return Math.Max(width, Math.Max(min, 24));
		}

		/// <summary>Places the tabs from the first shown one, sized per TabSizing, and the buttons at the strip's end.</summary>
		private void Arrange()
		{
			this.tabRects.Clear();
			this.previousButton = this.nextButton = this.listButton = this.closeButton = Rectangle.Empty;
			MdiTabsCollection tabs = this.Group.Tabs;
			int height = this.Height - 3, top = this.AtBottom ? 0 : 3;
			using (Font bold = new Font(this.Font, FontStyle.Bold))
			{
				int[] widths = this.widths = new int[tabs.Count];
				TabSizing sizing = this.Sizing;
				for (int i = 0; i < tabs.Count; i++)
					widths[i] = sizing == TabSizing.Compressed && !this.IsSelected(tabs[i]) ? this.ImageOnlyWidth(tabs[i]) : this.TabWidth(tabs[i], bold);
				int right = this.Width - 2;
				int buttonY = top + (height - ButtonSize) / 2;
				if (this.CloseLocation == TabCloseButtonLocation.HeaderArea && this.manager.CanClose(this.Group.SelectedTab))
					this.closeButton = new Rectangle(right -= ButtonSize + 1, buttonY, ButtonSize, ButtonSize);
				if (this.GroupSetting(s => s.ShowTabListButton) == DefaultableBoolean.True)
					this.listButton = new Rectangle(right -= ButtonSize + 1, buttonY, ButtonSize, ButtonSize);
				DefaultableTabScrollButtons scroll = this.GroupSetting(s => s.ScrollButtons);
				// The tabs stand 1 px apart from x = 2 to 2 px before the buttons (the scroll buttons too where they always show).
				int room = right - 4 - (scroll == DefaultableTabScrollButtons.Always ? 2 * ButtonSize + 1 : 0) - (tabs.Count - 1);
				int min = Math.Max(this.GroupSetting(s => s.MinTabWidth), 10);
				if (sizing == TabSizing.Justified)
					TabWidths.Justify(widths, room, min);
				else if (sizing == TabSizing.SizeToFit)
					TabWidths.Fill(widths, 0, widths.Length, room, min);
				// TabsPerRow 0 or -1 is not set: the manager's applies.
				int perRow = sizing == TabSizing.TabsPerRow ? this.GroupSetting(s => Math.Max(0, s.TabsPerRow)) : 0;
				int total = 0;
				foreach (int width in widths)
					total += width;
				bool overflow = perRow > 0 ? tabs.Count > perRow : total > room;
				if (scroll == DefaultableTabScrollButtons.Always || overflow && scroll != DefaultableTabScrollButtons.None)
				{
					this.nextButton = new Rectangle(right -= ButtonSize + 1, buttonY, ButtonSize, ButtonSize);
					this.previousButton = new Rectangle(right -= ButtonSize, buttonY, ButtonSize, ButtonSize);
				}
				if (!overflow)
					this.firstTab = 0;
				this.firstTab = Math.Max(0, Math.Min(this.firstTab, tabs.Count - 1));
				if (perRow > 0)
				{
					// Each shown tab a TabsPerRow share of the room left beside the buttons.
					int[] share = new int[perRow];
					TabWidths.Fill(share, 0, perRow, right - 4 - (perRow - 1), 1);
					for (int i = this.firstTab; i < tabs.Count; i++)
						widths[i] = share[(i - this.firstTab) % perRow];
				}
				int x = 2;
				for (int i = this.firstTab; i < tabs.Count && x < right - 2; i++)
				{
					this.tabRects.Add(new KeyValuePair<MdiTab, Rectangle>(tabs[i], new Rectangle(x, top, Math.Min(widths[i], right - 2 - x), height)));
					x += widths[i] + 1;
				}
			}
		}

		/// <summary>Scrolls the strip so the tab shows (the selected tab after a selection).</summary>
		public void EnsureVisible(MdiTab tab)
		{
			if (tab == null || tab.TabGroup != this.Group)
				return;
			this.Arrange();
			if (tab.Index < this.firstTab)
				this.firstTab = tab.Index;
			else
				while (this.firstTab < tab.Index && !this.FullyShown(tab))
				{
					this.firstTab++;
					this.Arrange();
				}
			this.Invalidate();
		}

		private bool FullyShown(MdiTab tab)
		{
			foreach (KeyValuePair<MdiTab, Rectangle> pair in this.tabRects)
				if (pair.Key == tab)
					return pair.Value.Width >= this.widths[tab.Index];
			return false;
		}

		private MdiTab TabAt(Point point)
		{
			foreach (KeyValuePair<MdiTab, Rectangle> pair in this.tabRects)
				if (pair.Value.Contains(point))
					return pair.Key;
			return null;
		}

		/// <summary>Where a tab dropped at the point goes among the group's tabs.</summary>
		public int InsertIndexAt(Point point)
		{
			this.Arrange();
			foreach (KeyValuePair<MdiTab, Rectangle> pair in this.tabRects)
				if (point.X < pair.Value.X + pair.Value.Width / 2)
					return pair.Key.Index;
			return this.Group.Tabs.Count;
		}

		#region Drawing

		private Color AreaColor
		{
			get
			{
				Color color = this.GroupSetting(s => s.TabAreaAppearance.BackColor);
				if (!color.IsEmpty)
					return color;
				switch (this.manager.ViewStyle)
				{
					case ViewStyle.Office2003: return Color.FromArgb(195, 218, 249);
					case ViewStyle.VisualStudio2005: return Color.FromArgb(228, 226, 213);
					case ViewStyle.Office2007: return Color.FromArgb(191, 219, 255);
					default: return SystemColors.Control;
				}
			}
		}

		/// <summary>The look of the tabs: 0 raised property-page tabs, 1 flat tabs, 2 buttons.</summary>
		private int Look
		{
			get
			{
				TabStyle style = this.GroupSetting(s => s.TabStyle);
				if (style == TabStyle.Default)
					return this.manager.ViewStyle == ViewStyle.Default || this.manager.ViewStyle == ViewStyle.Standard ? 0 : 1;
				return style == TabStyle.StateButtons ? 2 : style == TabStyle.Flat || style == TabStyle.VisualStudio || style == TabStyle.VisualStudio2005
					|| style == TabStyle.Office2003 || style == TabStyle.Office2007Ribbon || style == TabStyle.Office2010 ? 1 : 0;
			}
		}

		/// <summary>A colour of the tab's appearances: the hot-track, active or selected one where it applies and sets it, else the tab's.</summary>
		private Color TabColor(MdiTab tab, Func<Appearance, Color> color)
		{
			bool active = tab == this.manager.ActiveTab;
			if (tab == this.hotTab && this.TabSetting(tab, s => s.HotTrack) == DefaultableBoolean.True)
			{
				Color hot = this.TabSetting(tab, s => color(s.HotTrackTabAppearance));
				if (!hot.IsEmpty)
					return hot;
			}
			if (active)
			{
				Color value = this.TabSetting(tab, s => color(s.ActiveTabAppearance));
				if (!value.IsEmpty)
					return value;
			}
			if (this.IsSelected(tab))
			{
				Color value = this.TabSetting(tab, s => color(s.SelectedTabAppearance));
				if (!value.IsEmpty)
					return value;
			}
			return this.TabSetting(tab, s => color(s.TabAppearance));
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			this.Arrange();
			Graphics g = e.Graphics;
			Color area = this.AreaColor;
			using (SolidBrush brush = new SolidBrush(area))
				g.FillRectangle(brush, this.ClientRectangle);
			int look = this.Look;
			// The line the tabs stand on.
			int lineY = this.AtBottom ? 0 : this.Height - 1;
			using (Pen pen = new Pen(look == 0 ? SystemColors.ControlLightLight : SystemColors.ControlDark))
				g.DrawLine(pen, 0, lineY, this.Width, lineY);
			foreach (KeyValuePair<MdiTab, Rectangle> pair in this.tabRects)
				this.DrawTab(g, pair.Key, pair.Value, look, area);
			if (!this.previousButton.IsEmpty)
			{
				DrawButton(g, this.previousButton, this.firstTab > 0, (gr, r, c) => DrawArrow(gr, r, c, -1));
				DrawButton(g, this.nextButton, this.tabRects.Count > 0 && this.tabRects[this.tabRects.Count - 1].Key.Index < this.Group.Tabs.Count - 1, (gr, r, c) => DrawArrow(gr, r, c, 1));
			}
			if (!this.listButton.IsEmpty)
				DrawButton(g, this.listButton, true, (gr, r, c) => DrawArrow(gr, r, c, 0));
			if (!this.closeButton.IsEmpty)
				DrawButton(g, this.closeButton, true, DrawCross);
		}

		private void DrawTab(Graphics g, MdiTab tab, Rectangle bounds, int look, Color area)
		{
			bool selected = this.IsSelected(tab), active = tab == this.manager.ActiveTab;
			Color back = this.TabColor(tab, a => a.BackColor), fore = this.TabColor(tab, a => a.ForeColor);
			if (back.IsEmpty)
				back = look == 1 && selected ? SystemColors.Window : look == 0 && selected ? SystemColors.Control : area;
			Rectangle box = bounds;
			if (!selected && look == 0)
				box = this.AtBottom ? new Rectangle(box.X, box.Y, box.Width, box.Height - 2) : new Rectangle(box.X, box.Y + 2, box.Width, box.Height - 2);
			Color back2 = this.TabColor(tab, a => a.BackColor2);
			GradientStyle gradient = this.TabSetting(tab, s => s.TabAppearance.BackGradientStyle);
			using (Brush brush = back2.IsEmpty || gradient == GradientStyle.None || gradient == GradientStyle.Default
				? (Brush)new SolidBrush(back) : new LinearGradientBrush(box, back, back2, gradient == GradientStyle.Horizontal ? LinearGradientMode.Horizontal : LinearGradientMode.Vertical))
				g.FillRectangle(brush, box);
			// Tabs drawn as buttons (state buttons, or a tab button style set) take the tab button style, raised 3D by default.
			UIElementButtonStyle tabButtonStyle = this.GroupSetting(s => s.TabButtonStyle);
			if (look == 2 || tabButtonStyle != UIElementButtonStyle.Default)
				DrawButtonBorder(g, box, tabButtonStyle == UIElementButtonStyle.Default ? UIElementButtonStyle.Button3D : tabButtonStyle, selected);
			else if (look == 0)
			{
				Border3DSide sides = Border3DSide.Left | Border3DSide.Right | (this.AtBottom ? Border3DSide.Bottom : Border3DSide.Top);
				ControlPaint.DrawBorder3D(g, box, Border3DStyle.Raised, sides);
			}
			else if (selected)
				using (Pen pen = new Pen(SystemColors.ControlDark))
					g.DrawRectangle(pen, box.X, box.Y, box.Width - 1, box.Height - (this.AtBottom ? 1 : 0));
			else
				using (Pen pen = new Pen(SystemColors.ControlDark))
					g.DrawLine(pen, box.Right - 1, box.Y + 3, box.Right - 1, box.Bottom - 4);
			Rectangle content = Rectangle.Inflate(box, -5, 0);
			if (this.HasCloseButton(tab))
			{
				Rectangle close = this.TabCloseButton(tab, box);
				DrawButton(g, close, true, DrawCross);
				if (close.X < content.X + content.Width / 2)
					content = new Rectangle(close.Right + 2, content.Y, content.Right - close.Right - 2, content.Height);
				else
					content.Width = close.X - 2 - content.X;
			}
			if (this.ShowsIcon(tab))
			{
				g.DrawIcon(tab.Form.Icon, new Rectangle(content.X, content.Y + (content.Height - 16) / 2, 16, 16));
				content = new Rectangle(content.X + 18, content.Y, content.Width - 18, content.Height);
			}
			TextFormatFlags flags = TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | TextFormatFlags.SingleLine
				| (this.manager.UseMnemonics ? 0 : TextFormatFlags.NoPrefix);
			using (Font font = active ? new Font(this.Font, FontStyle.Bold) : null)
				TextRenderer.DrawText(g, tab.TextResolved ?? string.Empty, font ?? this.Font, content, fore.IsEmpty ? SystemColors.ControlText : fore, flags);
		}

		/// <summary>A button's border in the style (sunken where pressed): 3D, soft, popup (etched), none for the borderless ones, else a plain line.</summary>
		private static void DrawButtonBorder(Graphics g, Rectangle r, UIElementButtonStyle style, bool pressed)
		{
			if (style == UIElementButtonStyle.Default || style == UIElementButtonStyle.FlatBorderless || style == UIElementButtonStyle.PopupBorderless || style == UIElementButtonStyle.Borderless)
				return;
			if (style == UIElementButtonStyle.Button3D || style == UIElementButtonStyle.ButtonSoft || style == UIElementButtonStyle.Popup)
				ControlPaint.DrawBorder3D(g, r, style == UIElementButtonStyle.Button3D ? (pressed ? Border3DStyle.Sunken : Border3DStyle.Raised)
					: style == UIElementButtonStyle.ButtonSoft ? (pressed ? Border3DStyle.SunkenOuter : Border3DStyle.RaisedInner) : pressed ? Border3DStyle.SunkenOuter : Border3DStyle.Etched);
			else
				g.DrawRectangle(pressed ? SystemPens.ControlDarkDark : SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1);
		}

		/// <summary>A button of the strip (scroll, list, close): its glyph in the group's button style.</summary>
		private void DrawButton(Graphics g, Rectangle bounds, bool enabled, Action<Graphics, Rectangle, Color> glyph)
		{
			DrawButtonBorder(g, bounds, this.GroupSetting(s => s.ButtonStyle), false);
			glyph(g, bounds, enabled ? SystemColors.ControlText : SystemColors.GrayText);
		}

		/// <summary>A small arrow: left (-1), right (1) or down (0).</summary>
		private static void DrawArrow(Graphics g, Rectangle r, Color color, int direction)
		{
			int cx = r.X + r.Width / 2, cy = r.Y + r.Height / 2;
			Point[] points = direction == 0 ? new[] { new Point(cx - 4, cy - 2), new Point(cx + 4, cy - 2), new Point(cx, cy + 2) }
				: new[] { new Point(cx - 2 * direction, cy - 4), new Point(cx - 2 * direction, cy + 4), new Point(cx + 2 * direction, cy) };
			using (SolidBrush brush = new SolidBrush(color))
				g.FillPolygon(brush, points);
		}

		private static void DrawCross(Graphics g, Rectangle r, Color color)
		{
			using (Pen pen = new Pen(color, 2))
			{
				g.DrawLine(pen, r.X + 4, r.Y + 4, r.Right - 5, r.Bottom - 5);
				g.DrawLine(pen, r.Right - 5, r.Y + 4, r.X + 4, r.Bottom - 5);
			}
		}

		#endregion // Drawing

		#region Mouse

		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove(e);
			if (this.pressedTab != null && e.Button == MouseButtons.Left)
			{
				this.Drag(e.Location);
				return;
			}
			MdiTab hot = this.TabAt(e.Location);
			if (hot == this.hotTab)
				return;
			this.hotTab = hot;
			this.toolTip.SetToolTip(this, hot != null && this.manager.ShowToolTips ? hot.TextResolved : null);
			this.Invalidate();
		}

		protected override void OnMouseLeave(EventArgs e)
		{
			base.OnMouseLeave(e);
			if (this.hotTab == null)
				return;
			this.hotTab = null;
			this.Invalidate();
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			this.Arrange();
			MdiTab tab = this.TabAt(e.Location);
			if (e.Button == MouseButtons.Right)
			{
				if (tab != null)
					this.manager.ShowContextMenu(tab, this, e.Location);
				return;
			}
			if (e.Button != MouseButtons.Left)
				return;
			if (this.previousButton.Contains(e.Location) || this.nextButton.Contains(e.Location))
				this.ScrollTabs(this.previousButton.Contains(e.Location) ? -1 : 1);
			else if (this.listButton.Contains(e.Location))
				this.ShowTabList();
			else if (this.closeButton.Contains(e.Location))
				this.manager.CloseTab(this.Group.SelectedTab);
			else if (tab != null && this.HasCloseButton(tab) && this.TabCloseButton(tab, this.RectOf(tab)).Contains(e.Location))
				this.manager.CloseTab(tab);
			else if (tab != null)
			{
				this.pressedTab = tab;
				this.pressedAt = e.Location;
				this.manager.SelectTab(tab);
			}
		}

		protected override void OnMouseUp(MouseEventArgs e)
		{
			base.OnMouseUp(e);
			MdiTab tab = this.pressedTab;
			bool dropped = this.dragging;
			this.pressedTab = null;
			this.dragging = false;
			this.Cursor = Cursors.Default;
			// After this event: a drop that empties the group takes its strip away.
			Point point = Control.MousePosition;
			if (dropped && e.Button == MouseButtons.Left)
				this.BeginInvoke((Action)(() => this.manager.DropTab(tab, point)));
		}

		private Rectangle RectOf(MdiTab tab)
		{
			foreach (KeyValuePair<MdiTab, Rectangle> pair in this.tabRects)
				if (pair.Key == tab)
					return pair.Value;
			return Rectangle.Empty;
		}

		/// <summary>A pressed tab moved past the drag size starts a drag (TabDragging can cancel it); the cursor tells whether it can drop.</summary>
		private void Drag(Point point)
		{
			MdiTab tab = this.pressedTab;
			if (!this.dragging)
			{
				Size size = SystemInformation.DragSize;
				if (Math.Abs(point.X - this.pressedAt.X) <= size.Width && Math.Abs(point.Y - this.pressedAt.Y) <= size.Height)
					return;
				if (this.TabSetting(tab, s => s.AllowDrag) == MdiTabDragStyle.None || !this.manager.StartDrag(tab))
				{
					this.pressedTab = null;
					return;
				}
				this.dragging = true;
			}
			this.Cursor = this.manager.CanDrop(tab, Control.MousePosition) ? Cursors.Hand : Cursors.No;
		}

		/// <summary>Scrolls the tabs by one (TabGroupScrolling can cancel).</summary>
		private void ScrollTabs(int by)
		{
			int first = this.firstTab + by;
			if (first < 0 || first >= this.Group.Tabs.Count || by > 0 && (this.tabRects.Count == 0 || this.tabRects[this.tabRects.Count - 1].Key.Index >= this.Group.Tabs.Count - 1))
				return;
			if (!this.manager.RaiseScrolling(this.Group))
				return;
			this.firstTab = first;
			this.Invalidate();
			this.manager.RaiseScrolled(this.Group);
		}

		/// <summary>The tab list: a menu of the group's tabs, the selected one checked; a pick selects it.</summary>
		private void ShowTabList()
		{
			ContextMenu menu = new ContextMenu();
			foreach (MdiTab tab in this.Group.Tabs)
			{
				MdiTab item = tab;
				menu.MenuItems.Add(new MenuItem(tab.TextResolved, (sender, e) => this.manager.SelectTab(item)) { Checked = this.IsSelected(tab) });
			}
			menu.Show(this, new Point(this.listButton.X, this.listButton.Bottom));
		}

		#endregion // Mouse

		protected override void Dispose(bool disposing)
		{
			if (disposing)
				this.toolTip.Dispose();
			base.Dispose(disposing);
		}
	}
}
