// Stand-in for the vendor control library (not its code): the tabs of a tab group laid out in a docking area (its bounds, group, shown panes and the selected one; each tab's width by the tab sizing, its caption measured in the area's font).
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTabs;

namespace Infragistics.Win.UltraWinDock
{
	internal sealed class DockTabStrip
	{
		private readonly Font font;

		public DockTabStrip(Rectangle bounds, DockableGroupPane group, List<DockablePaneBase> panes, DockablePaneBase selected, Font font)
		{
			this.font = font;
			this.Bounds = bounds;
			this.Group = group;
			this.Panes = panes;
			this.Selected = selected;
		}

		public Rectangle Bounds { get; private set; }
		public DockableGroupPane Group { get; private set; }
		public List<DockablePaneBase> Panes { get; private set; }
		public DockablePaneBase Selected { get; private set; }

		/// <summary>The bounds of each pane's tab, its tabs side by side from the strip's left (their widths by the tab sizing).</summary>
		public Rectangle GetTabBounds(int index)
		{
			int[] widths = this.GetTabWidths();
			int x = this.Bounds.X;
			for (int i = 0; i < index; i++)
				x += widths[i];
			return new Rectangle(x, this.Bounds.Y, widths[index], this.Bounds.Height);
		}

		/// <summary>
		/// The tabs' widths by the group's tab sizing (else the manager's default): caption-wide under AutoSize and Fixed (the dock
		/// manager gives no width), reduced in proportion where they don't fit under Justified (each keeping an image's width), grown or
		/// reduced to fill the strip under SizeToFit, under Compressed the unselected ones as wide as their image and edges; Default
		/// and TabsPerRow share the strip equally.
		/// </summary>
		private int[] GetTabWidths()
		{
			const int edges = 6;
			UltraDockManager manager = this.Group.Manager;
			TabSizing sizing = this.Group.GroupSettings.TabSizing;
			if (sizing == TabSizing.Default && manager != null)
				sizing = manager.DefaultGroupSettings.TabSizing;
			int[] widths = new int[this.Panes.Count];
			for (int i = 0; i < widths.Length; i++)
			{
				bool image = DockPainting.TabImage(manager, this.Panes[i]) != null;
				if (sizing == TabSizing.Compressed && this.Panes[i] != this.Selected)
					widths[i] = edges + (image ? 16 : 0);
				else
					widths[i] = edges + (image ? 19 : 0) + TextRenderer.MeasureText(DockPainting.TabText(this.Panes[i]), this.font).Width + 2;
			}
			if (sizing == TabSizing.Justified)
				TabWidths.Justify(widths, this.Bounds.Width, edges + 16);
			else if (sizing == TabSizing.SizeToFit)
				TabWidths.Fill(widths, 0, widths.Length, this.Bounds.Width, edges);
			else if (sizing != TabSizing.AutoSize && sizing != TabSizing.Fixed && sizing != TabSizing.Compressed)
				for (int i = 0; i < widths.Length; i++)
					widths[i] = this.Bounds.Width / widths.Length;
			return widths;
		}
	}
}
