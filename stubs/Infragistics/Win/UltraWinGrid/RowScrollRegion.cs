// Stand-in for the vendor control library (not its code): a scrolling region of the rows of a grid.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class RowScrollRegion
	{
		/// <summary>Brings the row into view (the stand-in grid keeps its scroll position).</summary>
		public void ScrollRowIntoView(UltraGridRow row)
		{
		}

	}
}
