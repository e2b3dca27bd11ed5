// Stand-in for the vendor control library (not its code): the layout's InterBandSpacing (the rest of the grid is in UltraGrid.cs). In
// the vertical view a child band's lines under their parent row have that much space above them, and below them where no other child
// band follows; in the horizontal view a child band starts that much further right of its parent band's cells.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The indexes of the first and the last line of each child band's lines under a parent row (from the last GetLines).</summary>
		private readonly HashSet<int> childBandStarts = new HashSet<int>(), childBandEnds = new HashSet<int>();

		/// <summary>Notes where the lines a child band added under its parent row (from start on) begin and end.</summary>
		private void MarkChildBandLines(UltraGridRow parent, List<object> lines, int start)
		{
			if (parent.IsGroupByRow || lines.Count <= start)
				return;
			this.childBandStarts.Add(start);
			this.childBandEnds.Add(lines.Count - 1);
		}

		/// <summary>The vertical view's InterBandSpacing round a child band's lines: above its first line, below its last unless another child band follows.</summary>
		private void AddInterBandSpace(ref LineSpace space, int index)
		{
			int spacing = System.Math.Max(0, this.displayLayout.InterBandSpacing);
			if (spacing == 0 || this.ShowsBandsHorizontally)
				return;
			if (this.childBandStarts.Contains(index))
				space.Before += spacing;
			if (this.childBandEnds.Contains(index) && !this.childBandStarts.Contains(index + 1))
				space.After += spacing;
		}
	}
}
