// Stand-in for the vendor control library (not its code): the horizontal band view (the rest of the grid is in UltraGrid.cs). Where
// the layout shows several bands (MultiBand) with ViewStyleBand Horizontal, a band with shown child bands shares half the width among its
// columns, and each child band's lines start right of its parent band's cells instead of one indent step in.
using System.Collections.Generic;
using System.Drawing;
using System.Linq;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		private bool ShowsBandsHorizontally
		{
			get { return this.displayLayout.ViewStyleBand == ViewStyleBand.Horizontal && this.displayLayout.ViewStyle != ViewStyle.SingleBand; }
		}

		/// <summary>Whether the band's columns share half the width, leaving room on their right for the child bands.</summary>
		private bool LeavesRoomForChildBands(UltraGridBand band)
		{
			return this.ShowsBandsHorizontally && this.displayLayout.Bands.Cast<UltraGridBand>().Any(b => b.ParentBand == band && !b.HiddenResolved);
		}

		/// <summary>Where a child band's lines start in the horizontal view: right of the parent band's row selector and cells, one indent step and the layout's InterBandSpacing on.</summary>
		private int HorizontalBandIndent(UltraGridBand band)
		{
			List<KeyValuePair<UltraGridColumn, Rectangle>> cells = this.GetCellBounds(band.ParentBand, 0);
			int width = cells.Count == 0 ? 0 : cells.Max(c => c.Value.Right) - cells.Min(c => c.Value.Left);
			return this.RowIndent(band.ParentBand) + this.RowSelectorWidth(band.ParentBand) + width + BandIndent + System.Math.Max(0, this.displayLayout.InterBandSpacing);
		}
	}
}
