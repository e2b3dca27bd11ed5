// Stand-in for the vendor control library (not its code): selecting columns by a click on their headers (the rest of the grid is in UltraGrid.cs).
// The band's (else the layout's) SelectTypeCol says how: None selects nothing, Single the one column, Default and Extended add or drop
// the column with Ctrl and take the columns from the one last clicked with Shift.
using System;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The header a Shift+click range of columns starts from: the header of the last click without Shift.</summary>
		private ColumnHeader columnRangeAnchor;

		/// <summary>Selects the clicked header's column as SelectTypeCol allows, by the Ctrl and Shift keys (raising BeforeSelectChange, whose cancel keeps the selection, then AfterSelectChange).</summary>
		private void SelectColumnByClick(ColumnHeader header, Keys keys)
		{
			SelectType type = header.Band.Override.SelectTypeCol != SelectType.Default ? header.Band.Override.SelectTypeCol : this.displayLayout.Override.SelectTypeCol;
			keys = type == SelectType.Single ? Keys.None : keys;
			bool control = (keys & Keys.Control) != 0, shift = (keys & Keys.Shift) != 0 && this.columnRangeAnchor != null && this.columnRangeAnchor.Band == header.Band;
			if (type == SelectType.None || (!control && !shift && this.selected.Columns.Count == 1 && this.selected.Columns[0] == header)
				|| this.OnBeforeSelectChange(new BeforeSelectChangeEventArgs(typeof(ColumnHeader))))
				return;
			this.selected.Cells.Reset();
			if (control && !shift && this.selected.Columns.Contains(header))
			{
				this.selected.Columns.Remove(header);
				return;
			}
			if (!control)
				this.selected.Columns.Reset();
			if (!shift)
				this.columnRangeAnchor = header;
			// Shift: the band's shown columns from the anchor to the clicked one, in their shown order.
			var headers = UltraGridCardArea.ShownColumns(header.Band).Select(c => c.Header).ToList();
			int from = headers.IndexOf(this.columnRangeAnchor), to = headers.IndexOf(header);
			for (int i = Math.Min(from, to); from >= 0 && to >= 0 && i <= Math.Max(from, to); i++)
				if (!this.selected.Columns.Contains(headers[i]))
					this.selected.Columns.Add(headers[i]);
		}
	}
}
