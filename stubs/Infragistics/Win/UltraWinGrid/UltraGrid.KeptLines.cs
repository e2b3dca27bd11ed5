// Stand-in for the vendor control library (not its code): the lines of a grid of very many rows kept between layouts (the rest of the grid is
// in UltraGrid.cs). Laying out a million rows takes a good part of a second, and a click or a wheel notch asks for the lines several times
// (hit tests, the active row scrolled into view, the paint). Such a grid keeps its lines until something that changes them happens: its
// list changes (rows added, removed or changed), a filter, a sort or grouping, the rows area's size or the line height changes, or the
// grid is invalidated or refreshed for anything but a redraw (an expanded row, a changed setting). Moving the active row or cell, scrolling,
// hot tracking and the press itself only redraw. The paint passes over the lines scrolled out of view.
using System.Collections.Generic;
using System.Text;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>From this many lines, the lines are kept until something changes them.</summary>
		private const int KeptLinesFrom = 10000;

		/// <summary>The lines last laid out where there were that many, and what they were laid out for.</summary>
		private List<object> keptLines;
		private string keptLinesKey;

		/// <summary>Counts the grid's invalidations other than a redraw (Redraw) and its refreshes.</summary>
		private int linesVersion;

		/// <summary>The grid (its own code, its settings, the caller) invalidated: what changed may change its lines. (A parent's invalidation,
		/// e.g. an MDI child's activation at each click, reaches the control's own Invalidate and changes none.)</summary>
		public new void Invalidate()
		{
			this.linesVersion++;
			base.Invalidate();
		}

		public override void Refresh()
		{
			this.linesVersion++;
			base.Refresh();
		}

		/// <summary>Invalidates the grid to draw it again where nothing but what is drawn changed (an active row or cell, a scroll, hot tracking); its kept lines stay.</summary>
		private void Redraw()
		{
			base.Invalidate();
		}

		/// <summary>What the lines depend on, beyond the settings whose change invalidates the grid.</summary>
		private string LinesKey()
		{
			StringBuilder key = new StringBuilder();
			key.Append(this.linesVersion).Append('/').Append(this.ListVersion).Append('/').Append(UltraGridRow.FilterInputVersion).Append('/')
				.Append(this.RowsAreaWidth).Append('x').Append(this.RowsAreaHeight).Append('/').Append(this.LineHeight).Append('/').Append(this.rows.Count)
				.Append('/').Append(this.displayLayout.ViewStyle).Append('/').Append(this.displayLayout.ViewStyleBand);
			foreach (UltraGridBand band in this.displayLayout.Bands)
				key.Append('/').Append(band.SortedColumns.Version);
			return key.ToString();
		}

		/// <summary>The kept lines where they still hold, else null (GetLines lays them out).</summary>
		private List<object> KeptLines()
		{
			return this.keptLines != null && this.keptLinesKey == this.LinesKey() ? this.keptLines : null;
		}

		/// <summary>Keeps the lines just laid out where they are very many.</summary>
		private void KeepLines(List<object> lines)
		{
			this.keptLines = lines.Count >= KeptLinesFrom ? lines : null;
			this.keptLinesKey = this.keptLines != null ? this.LinesKey() : null;
		}

		/// <summary>The next line the paint (and the row elements) take from the index: a scrolled line above the rows area passes on to the first in view (to the first
		/// line of a row or headers of several), one below it to the lines that stay in view at the bottom.</summary>
		private int NextLineInView(List<object> lines, int index)
		{
			if (index < this.fixedLineCount || index >= this.fixedBottomStart)
				return index;
			if (this.spaceTops[index + 1] - this.scrollOffset <= this.FixedTopHeight)
			{
				int first = System.Math.Min(this.LineIndexAt(this.FixedTopHeight), this.fixedBottomStart);
				while (first > index && first < lines.Count && lines[first - 1] == lines[first])
					first--;
				return System.Math.Max(index, first);
			}
			return this.spaceTops[index] - this.scrollOffset >= (this.FixedBottomHeight > 0 ? this.RowsAreaHeight - this.FixedBottomHeight : this.ClientSize.Height) ? this.fixedBottomStart : index;
		}
	}
}
