// Stand-in for the vendor control library (not its code): the tabs of a tab group laid out in a docking area (its bounds, group, shown panes and the selected one).
using System.Collections.Generic;
using System.Drawing;

namespace Infragistics.Win.UltraWinDock
{
	internal sealed class DockTabStrip
	{
		public DockTabStrip(Rectangle bounds, DockableGroupPane group, List<DockablePaneBase> panes, DockablePaneBase selected)
		{
			this.Bounds = bounds;
			this.Group = group;
			this.Panes = panes;
			this.Selected = selected;
		}

		public Rectangle Bounds { get; private set; }
		public DockableGroupPane Group { get; private set; }
		public List<DockablePaneBase> Panes { get; private set; }
		public DockablePaneBase Selected { get; private set; }

		/// <summary>The bounds of each pane's tab (equal shares of the strip).</summary>
		public Rectangle GetTabBounds(int index)
		{
			int width = this.Panes.Count == 0 ? 0 : this.Bounds.Width / this.Panes.Count;
			return new Rectangle(this.Bounds.X + index * width, this.Bounds.Y, width, this.Bounds.Height);
		}
	}
}
