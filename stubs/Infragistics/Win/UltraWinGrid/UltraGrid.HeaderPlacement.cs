// Stand-in for the vendor control library (not its code): where a band's column headers show, by its HeaderPlacementResolved (the rest of
// the grid is in UltraGrid.cs). RepeatOnBreak shows them above each island of the band's rows and again under each break in it (an
// expanded row's child rows); OncePerRowIsland once above each island. A grouped band shows them above its (outermost) group-by rows and
// above each group's rows, but only above the group-by rows where it is OncePerGroupedRowIsland. FixedOnTop shows the headers of every
// band with rows shown once, at the top of the grid, where they stay while the rows scroll.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The header lines fixed on top (FixedOnTop) when the lines were last laid out; they stay in view.</summary>
		private readonly HashSet<object> fixedOnTopLines = new HashSet<object>();

		/// <summary>Whether the column headers show above these rows: never where they are fixed on top; above the outermost group-by rows;
		/// above a group's rows unless they show once per grouped island.</summary>
		private bool ShowsHeadersAbove(RowsCollection rows)
		{
			HeaderPlacement placement = rows.Band.HeaderPlacementResolved;
			if (!rows.Band.ColHeadersVisible || placement == HeaderPlacement.FixedOnTop)
				return false;
			if (rows.Count > 0 && rows[0].IsGroupByRow)
				return rows.GroupSource == null;
			return rows.GroupSource == null || placement != HeaderPlacement.OncePerGroupedRowIsland;
		}

		/// <summary>Shows the headers again under a break in the data rows (the child rows of the row before) where they repeat at each break.</summary>
		private void RepeatHeaderLines(RowsCollection rows, List<object> lines)
		{
			if (rows.Band.HeaderPlacementResolved == HeaderPlacement.RepeatOnBreak && !rows[0].IsGroupByRow && this.ShowsHeadersAbove(rows))
				this.AddColumnHeaderLines(rows, lines);
		}

		/// <summary>Adds the band's group headers and column headers for the rows.</summary>
		private void AddColumnHeaderLines(RowsCollection rows, List<object> lines)
		{
			this.AddGroupHeaderLine(rows, lines);
			// The headers take the band's ColHeaderLines lines, or more where WrapHeaderText wraps a caption onto more.
			int headerLines = Math.Max(1, rows.Band.ColHeaderLines);
			bool wrap = (rows.Band.Override.WrapHeaderText != DefaultableBoolean.Default ? rows.Band.Override.WrapHeaderText : this.displayLayout.Override.WrapHeaderText) == DefaultableBoolean.True;
			if (wrap || rows.Band.Columns.Cast<UltraGridColumn>().Any(c => !TextOrientationInfo.Horizontal.Equals(c.Header.TextOrientationResolved)))
				foreach (KeyValuePair<UltraGridColumn, Rectangle> cell in this.GetCellBounds(rows.Band, 0))
					headerLines = Math.Max(headerLines, this.CaptionLines(cell.Key.Header, cell.Value.Width, wrap));
			if (this.StacksHeaderCheckBoxes(rows.Band))
				headerLines = Math.Max(headerLines, 2);
			// A band of several levels shows that many header lines (UltraGrid.GroupLevels.cs).
			for (int headerLine = headerLines * this.LevelCountOf(rows.Band); headerLine > 0; headerLine--)
				lines.Add(rows);
		}

		/// <summary>Puts the headers of each band whose headers are fixed on top above the rows (at top, in band order), for the first rows of the band laid out.</summary>
		private void AddFixedOnTopHeaders(List<object> lines, int top)
		{
			this.fixedOnTopLines.Clear();
			Dictionary<UltraGridBand, RowsCollection> firstRows = new Dictionary<UltraGridBand, RowsCollection>();
			for (int i = top; i < lines.Count; i++)
			{
				UltraGridRow row = lines[i] as UltraGridRow;
				if (row != null && !row.IsGroupByRow && row.ParentCollection != null && !firstRows.ContainsKey(row.Band))
					firstRows[row.Band] = row.ParentCollection;
			}
			List<object> headers = new List<object>();
			foreach (UltraGridBand band in this.displayLayout.Bands)
				if (firstRows.ContainsKey(band) && band.ColHeadersVisible && band.HeaderPlacementResolved == HeaderPlacement.FixedOnTop)
					this.AddColumnHeaderLines(firstRows[band], headers);
			this.fixedOnTopLines.UnionWith(headers);
			lines.InsertRange(top, headers);
		}
	}
}
