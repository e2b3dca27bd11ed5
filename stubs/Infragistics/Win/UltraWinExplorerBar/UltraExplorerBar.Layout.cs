// Stand-in for the vendor control library (not its code): the explorer bar's layout settings, each laying the bar out again at once: the Margins around the groups, the groups' item area margins, the group style's item lines, large header images, expansion indicators, the ExplorerBar style's columns and the navigation pane's overflow area.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinExplorerBar
{
	public partial class UltraExplorerBar
	{
		private readonly Margins margins = new Margins();
		private int columnCount = 1;
		private int columnSpacing;
		private int groupSpacing;
		private bool navigationOverflowButtonAreaVisible = true;
		private DefaultableBoolean useLargeGroupHeaderImages;

		/// <summary>The bar lays itself out again when its margins or its group settings change.</summary>
		private void FollowLayoutSettings()
		{
			this.margins.Changed = this.OnGroupsChanged;
			this.GroupSettings.Changed = this.OnGroupsChanged;
			this.GroupSettings.ItemAreaInnerMargins.Changed = this.OnGroupsChanged;
			this.GroupSettings.ItemAreaOuterMargins.Changed = this.OnGroupsChanged;
		}

		/// <summary>The space around the groups (-1, the default, counts as none).</summary>
		public Margins Margins
		{
			get { return this.margins; }
		}

		/// <summary>The number of columns the groups are laid out in (ExplorerBar style).</summary>
		public int ColumnCount
		{
			get { return this.columnCount; }
			set { this.columnCount = value; this.OnGroupsChanged(); }
		}

		/// <summary>The space between the columns (ExplorerBar style).</summary>
		public int ColumnSpacing
		{
			get { return this.columnSpacing; }
			set { this.columnSpacing = value; this.OnGroupsChanged(); }
		}

		/// <summary>The space between one group and the next below it (ExplorerBar style).</summary>
		public int GroupSpacing
		{
			get { return this.groupSpacing; }
			set { this.groupSpacing = value; this.OnGroupsChanged(); }
		}

		/// <summary>Whether the navigation pane shows its overflow area, the strip below the headers holding the quick customize button.</summary>
		public bool NavigationOverflowButtonAreaVisible
		{
			get { return this.navigationOverflowButtonAreaVisible; }
			set { this.navigationOverflowButtonAreaVisible = value; this.OnGroupsChanged(); }
		}

		/// <summary>True: the headers show their groups' large header images (32 pixels) and are as high as those need; else their small ones.</summary>
		public DefaultableBoolean UseLargeGroupHeaderImages
		{
			get { return this.useLargeGroupHeaderImages; }
			set { this.useLargeGroupHeaderImages = value; this.OnGroupsChanged(); }
		}

		/// <summary>The height of the navigation pane's overflow area.</summary>
		private int NavigationOverflowAreaHeight
		{
			get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 26); }
		}

		/// <summary>The navigation pane's overflow area: a strip across the bottom of the bar (empty in the other styles and while hidden).</summary>
		internal Rectangle NavigationOverflowArea
		{
			get
			{
				if (this.style != UltraExplorerBarStyle.OutlookNavigationPane || !this.navigationOverflowButtonAreaVisible)
					return Rectangle.Empty;
				Rectangle client = this.ClientRectangle;
				int height = Math.Min(client.Height, this.NavigationOverflowAreaHeight);
				return new Rectangle(client.X, client.Bottom - height, client.Width, height);
			}
		}

		/// <summary>Where the groups lie: the client area less the Margins and, in the navigation pane, its overflow area.</summary>
		private Rectangle GroupsArea
		{
			get
			{
				Rectangle client = this.ClientRectangle;
				int bottom = client.Bottom - this.NavigationOverflowArea.Height;
				return Rectangle.FromLTRB(client.X + Math.Max(0, this.margins.Left), client.Y + Math.Max(0, this.margins.Top),
					Math.Max(client.X + Math.Max(0, this.margins.Left), client.Right - Math.Max(0, this.margins.Right)),
					Math.Max(client.Y + Math.Max(0, this.margins.Top), bottom - Math.Max(0, this.margins.Bottom)));
			}
		}

		/// <summary>The group's style: its own, else the bar's group settings'.</summary>
		private GroupStyle GroupStyleResolved(UltraExplorerBarGroup group)
		{
			GroupStyle style = group == null ? GroupStyle.Default : group.Settings.Style;
			return style == GroupStyle.Default ? this.GroupSettings.Style : style;
		}

		/// <summary>Whether the style shows the items' large images.</summary>
		private static bool IsLargeImageStyle(GroupStyle style)
		{
			return style == GroupStyle.LargeImagesWithText || style == GroupStyle.LargeImagesOnly || style == GroupStyle.LargeImages;
		}

		/// <summary>The height of an item's line in the group: taller where its style shows large images.</summary>
		private int ItemLineHeight(UltraExplorerBarGroup group)
		{
			return IsLargeImageStyle(this.GroupStyleResolved(group)) ? Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 40) : ItemHeight;
		}

		/// <summary>The side's margin: the group's own setting, else the bar's group settings', else the default.</summary>
		private static int MarginSide(int own, int bar, int fallback)
		{
			return own >= 0 ? own : bar >= 0 ? bar : fallback;
		}

		/// <summary>The space between the group's edges and its item area (none by default).</summary>
		private Padding OuterMargins(UltraExplorerBarGroup group)
		{
			Margins own = group.Settings.ItemAreaOuterMargins, bar = this.GroupSettings.ItemAreaOuterMargins;
			return new Padding(MarginSide(own.Left, bar.Left, 0), MarginSide(own.Top, bar.Top, 0), MarginSide(own.Right, bar.Right, 0), MarginSide(own.Bottom, bar.Bottom, 0));
		}

		/// <summary>The space between the item area's edge and the items (8 pixels in front, 4 above and below by default).</summary>
		private Padding InnerMargins(UltraExplorerBarGroup group)
		{
			Margins own = group.Settings.ItemAreaInnerMargins, bar = this.GroupSettings.ItemAreaInnerMargins;
			return new Padding(MarginSide(own.Left, bar.Left, 8), MarginSide(own.Top, bar.Top, 4), MarginSide(own.Right, bar.Right, 0), MarginSide(own.Bottom, bar.Bottom, 4));
		}

		/// <summary>The height the group's items need: the lines of those shown and both margins above and below.</summary>
		private int ItemsHeight(UltraExplorerBarGroup group)
		{
			return ShownItems(group, group.Items.Count) * this.ItemLineHeight(group) + this.InnerMargins(group).Vertical + this.OuterMargins(group).Vertical;
		}

		/// <summary>The number of the group's items before the index that show (Visible).</summary>
		private static int ShownItems(UltraExplorerBarGroup group, int index)
		{
			int shown = 0;
			for (int i = 0; i < index; i++)
				if (group.Items[i].Visible)
					shown++;
			return shown;
		}

		/// <summary>The group's item area (or its container's place): its content less the outer margins.</summary>
		private Rectangle ItemArea(UltraExplorerBarGroup group)
		{
			Rectangle content = this.GetContentBounds(group);
			Padding outer = this.OuterMargins(group);
			if (content.Height == 0)
				return content;
			return new Rectangle(content.X + outer.Left, content.Y + outer.Top, Math.Max(0, content.Width - outer.Horizontal), Math.Max(0, content.Height - outer.Vertical));
		}

		/// <summary>Shows each group's container in the group's item area while the group shows (hidden otherwise).</summary>
		private void PositionContainers()
		{
			foreach (Control control in this.Controls)
			{
				UltraExplorerBarContainerControl container = control as UltraExplorerBarContainerControl;
				if (container == null)
					continue;
				Rectangle area = Rectangle.Empty;
				foreach (UltraExplorerBarGroup group in this.groups)
					if (group.HasContainer && group.Container == container)
						area = this.ItemArea(group);
				bool shown = area.Height > 0;
				container.Visible = shown;
				if (shown)
					container.Bounds = area;
			}
		}

		/// <summary>The group's header image: with UseLargeGroupHeaderImages True its large header appearance's, else its small one's (its own settings first, then the bar's group settings).</summary>
		private Image HeaderImage(UltraExplorerBarGroup group)
		{
			bool large = this.useLargeGroupHeaderImages == DefaultableBoolean.True;
			GroupAppearances own = large ? group.Settings.AppearancesLarge : group.Settings.AppearancesSmall;
			GroupAppearances bar = large ? this.GroupSettings.AppearancesLarge : this.GroupSettings.AppearancesSmall;
			return (own.HeaderAppearance.Image ?? bar.HeaderAppearance.Image) as Image;
		}

		/// <summary>Whether the group's header shows an expansion indicator: in the styles whose groups expand (ExplorerBar and the Toolbox styles) unless its own settings, else the bar's, say False.</summary>
		private bool ShowsExpansionIndicator(UltraExplorerBarGroup group)
		{
			if (!this.IsExplorerBarStyle && this.style != UltraExplorerBarStyle.Toolbox && this.style != UltraExplorerBarStyle.VisualStudio2005Toolbox)
				return false;
			DefaultableBoolean show = group.Settings.ShowExpansionIndicator;
			if (show == DefaultableBoolean.Default)
				show = this.GroupSettings.ShowExpansionIndicator;
			return show != DefaultableBoolean.False;
		}

		/// <summary>A group's header: its fill and border, its header image, its text and, where shown, its expansion indicator at the right (pointing up while the group is open, down while closed).</summary>
		private void DrawGroupHeader(Graphics graphics, UltraExplorerBarGroup group, Rectangle header)
		{
			graphics.FillRectangle(group == this.SelectedGroup && !this.IsExplorerBarStyle ? SystemBrushes.ControlDark : SystemBrushes.Control, header);
			graphics.DrawRectangle(SystemPens.ControlDarkDark, header.X, header.Y, header.Width - 1, header.Height - 1);
			Rectangle text = header;
			Image image = this.HeaderImage(group);
			if (image != null)
			{
				int size = Math.Min(header.Height - 4, this.useLargeGroupHeaderImages == DefaultableBoolean.True ? 32 : 16);
				graphics.DrawImage(image, header.X + 4, header.Y + (header.Height - size) / 2, size, size);
				text = Rectangle.FromLTRB(Math.Min(header.Right, header.X + size + 8), header.Y, header.Right, header.Bottom);
			}
			if (this.ShowsExpansionIndicator(group))
			{
				bool open = this.IsExplorerBarStyle ? group.Expanded : group == this.SelectedGroup;
				int x = header.Right - 14, y = header.Y + header.Height / 2;
				int d = open ? -1 : 1;
				using (Pen pen = new Pen(this.ForeColor, 2))
					graphics.DrawLines(pen, new[] { new Point(x - 4, y - 2 * d), new Point(x, y + 2 * d), new Point(x + 4, y - 2 * d) });
				text = Rectangle.FromLTRB(text.X, text.Y, Math.Max(text.X, header.Right - 24), text.Bottom);
			}
			TextRenderer.DrawText(graphics, group.Text, this.Font, text, this.ForeColor, TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
		}

		/// <summary>The navigation pane's overflow area, a strip below the headers, with the buttons of the groups without a header (its quick customize button is drawn from its element).</summary>
		private void DrawNavigationOverflowArea(Graphics graphics)
		{
			Rectangle area = this.NavigationOverflowArea;
			if (area.Height == 0)
				return;
			graphics.FillRectangle(SystemBrushes.Control, area);
			graphics.DrawRectangle(SystemPens.ControlDarkDark, area.X, area.Y, area.Width - 1, area.Height - 1);
			this.DrawNavigationOverflowButtons(graphics);
		}

		/// <summary>For the styles with large images, the item's large appearances (its own, its group's item settings', the bar's) come before its small ones.</summary>
		private void MergeLargeItemAppearances(UltraExplorerBarItem item, ref AppearanceData look, ref AppearancePropFlags wanted)
		{
			AppearanceData.Merge(ref look, item.Settings.AppearancesLarge.Appearance, ref wanted);
			if (item.Group != null)
				AppearanceData.Merge(ref look, item.Group.ItemSettings.AppearancesLarge.Appearance, ref wanted);
			AppearanceData.Merge(ref look, this.ItemSettings.AppearancesLarge.Appearance, ref wanted);
		}
	}
}
