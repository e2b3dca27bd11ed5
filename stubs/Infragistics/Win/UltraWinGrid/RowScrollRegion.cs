// Stand-in for the vendor control library (not its code): a scrolling region of the rows of a grid.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class RowScrollRegion
	{
		/// <summary>Brings the row into view: the grid scrolls so the row's lines show.</summary>
		public void ScrollRowIntoView(UltraGridRow row)
		{
			UltraGrid grid = this.Layout == null ? null : this.Layout.Grid;
			if (grid != null && row != null)
				grid.ScrollRowIntoView(row);
		}

		public UltraGridLayout Layout { get; internal set; }
		/// <summary>The region's element: the grid's client area.</summary>
		public UIElement GetUIElement(ColScrollRegion colScrollRegion)
		{
			UltraGrid grid = this.Layout == null ? null : this.Layout.Grid;
			if (grid == null)
				return null;
			return new RowColRegionIntersectionUIElement(grid.DisplayLayout.UIElement) { Rect = grid.ClientRectangle };
		}
	}
}
