// Stand-in for the vendor control library (not its code): the navigation pane's header count: at most NavigationMaxGroupHeaders groups show a header, the others a small button in the overflow area below them (a click selecting the group); the quick customize button's menu shows more or fewer headers.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinExplorerBar
{
	public partial class UltraExplorerBar
	{
		private int navigationMaxGroupHeaders = -1;
		private ContextMenuStrip quickCustomizeMenu;

		/// <summary>How many group headers the navigation pane shows at most (-1: all); the groups past them show as buttons in its overflow area. A change lays the bar out again.</summary>
		public int NavigationMaxGroupHeaders
		{
			get { return this.navigationMaxGroupHeaders; }
			set { this.navigationMaxGroupHeaders = value; this.OnGroupsChanged(); }
		}

		/// <summary>The number of groups the navigation pane shows a header for.</summary>
		private int NavigationHeaderCount
		{
			get { return this.navigationMaxGroupHeaders < 0 ? this.groups.Count : Math.Min(this.navigationMaxGroupHeaders, this.groups.Count); }
		}

		/// <summary>Whether the group at the index shows as a button in the navigation pane's overflow area instead of a header.</summary>
		private bool IsInNavigationOverflow(int index)
		{
			return this.style == UltraExplorerBarStyle.OutlookNavigationPane && index >= this.NavigationHeaderCount;
		}

		/// <summary>The overflow area's button of a shown group without a header: the buttons stand side by side from the left, those that would reach the quick customize button's place are left out.</summary>
		private Rectangle GetNavigationOverflowButtonBounds(int index)
		{
			Rectangle area = this.NavigationOverflowArea;
			if (area.Height == 0 || !this.IsInNavigationOverflow(index) || !this.groups[index].Visible)
				return Rectangle.Empty;
			int size = area.Height - 4, place = 0;
			for (int i = this.NavigationHeaderCount; i < index; i++)
				if (this.groups[i].Visible)
					place++;
			Rectangle button = new Rectangle(area.X + 2 + place * (size + 2), area.Y + 2, size, size);
			return button.Right <= area.Right - area.Height ? button : Rectangle.Empty;
		}

		/// <summary>The overflow area's buttons: the first letter of the group's text (else its small header image), the selected group's sunken.</summary>
		private void DrawNavigationOverflowButtons(Graphics graphics)
		{
			for (int i = 0; i < this.groups.Count; i++)
			{
				Rectangle bounds = this.GetNavigationOverflowButtonBounds(i);
				if (bounds.IsEmpty)
					continue;
				UltraExplorerBarGroup group = this.groups[i];
				ControlPaint.DrawButton(graphics, bounds, group == this.SelectedGroup ? ButtonState.Pushed : ButtonState.Normal);
				Image image = (group.Settings.AppearancesSmall.HeaderAppearance.Image ?? this.GroupSettings.AppearancesSmall.HeaderAppearance.Image) as Image;
				if (!string.IsNullOrEmpty(group.Text))
					TextRenderer.DrawText(graphics, group.Text.Substring(0, 1), this.Font, bounds, this.ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
				else if (image != null)
					graphics.DrawImage(image, bounds.X + (bounds.Width - 16) / 2, bounds.Y + (bounds.Height - 16) / 2, 16, 16);
			}
		}

		/// <summary>A left press in the overflow area: on the quick customize button it opens its menu, on a group's button it selects the group. False elsewhere.</summary>
		private bool OnNavigationOverflowPressed(Point point)
		{
			if (!this.NavigationOverflowArea.Contains(point))
				return false;
			ButtonUIElementBase button = this.UIElement.ElementFromPoint(point) as ButtonUIElementBase;
			if (button != null)
			{
				button.OnClick();
				return true;
			}
			for (int i = 0; i < this.groups.Count; i++)
				if (this.GetNavigationOverflowButtonBounds(i).Contains(point))
				{
					this.SelectedGroup = this.groups[i];
					return true;
				}
			return false;
		}

		/// <summary>The quick customize button's menu beside the button: Show More Buttons and Show Fewer Buttons show one group header more or fewer (while there is one).</summary>
		internal void ShowQuickCustomizeMenu(Rectangle button)
		{
			if (this.quickCustomizeMenu == null)
			{
				this.quickCustomizeMenu = new ContextMenuStrip();
				this.quickCustomizeMenu.Items.Add("Show More Buttons", null, (sender, e) => this.NavigationMaxGroupHeaders = this.NavigationHeaderCount + 1);
				this.quickCustomizeMenu.Items.Add("Show Fewer Buttons", null, (sender, e) => this.NavigationMaxGroupHeaders = this.NavigationHeaderCount - 1);
			}
			int shown = this.NavigationHeaderCount;
			this.quickCustomizeMenu.Items[0].Enabled = shown < this.groups.Count;
			this.quickCustomizeMenu.Items[1].Enabled = shown > 0;
			this.quickCustomizeMenu.Show(this, new Point(button.Right, button.Y));
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing && this.quickCustomizeMenu != null)
				this.quickCustomizeMenu.Dispose();
			base.Dispose(disposing);
		}
	}
}
