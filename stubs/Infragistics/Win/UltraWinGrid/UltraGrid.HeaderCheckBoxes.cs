// Stand-in for the vendor control library (not its code): the check boxes of column headers (the rest of the grid is in
// UltraGrid.cs). A header shows one where its, else its band's, else the layout's HeaderCheckBoxVisibility is Always, or is
// WhenUsingCheckEditor and the column's cells are check boxes; it sits at the header's left (at its right for Right alignment).
// For a column of check box cells the header's box is checked when all the cells it synchronizes with are (indeterminate when
// some are), and a click checks or unchecks them all (SetHeaderCheckedState): the band's cells (Band) or those of the header's
// rows collection (RowsCollection); another column's header box, or one synchronized with no cells (None), keeps its own check.
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The checks of the header boxes of columns whose cells are no check boxes.</summary>
		private readonly HashSet<ColumnHeader> checkedHeaders = new HashSet<ColumnHeader>();

		private bool ShowsHeaderCheckBox(UltraGridColumn column)
		{
			HeaderCheckBoxVisibility visibility = column.Header.CheckBoxVisibility;
			if (visibility == HeaderCheckBoxVisibility.Default)
				visibility = column.Band.Override.HeaderCheckBoxVisibility;
			if (visibility == HeaderCheckBoxVisibility.Default)
				visibility = this.displayLayout.Override.HeaderCheckBoxVisibility;
			return visibility == HeaderCheckBoxVisibility.Always || (visibility == HeaderCheckBoxVisibility.WhenUsingCheckEditor && column.EditorResolved is CheckEditor);
		}

		/// <summary>The header's check box in the header's bounds, or null where it shows none.</summary>
		private Rectangle? HeaderCheckBoxRect(UltraGridColumn column, Rectangle header)
		{
			if (!this.ShowsHeaderCheckBox(column))
				return null;
			HeaderCheckBoxAlignment alignment = column.Band.Override.HeaderCheckBoxAlignment;
			if (alignment == HeaderCheckBoxAlignment.Default)
				alignment = this.displayLayout.Override.HeaderCheckBoxAlignment;
			int size = this.GlyphSize;
			int top = header.Y + (header.Height - size) / 2;
			if (alignment != HeaderCheckBoxAlignment.Right)
				return new Rectangle(header.X + 3, top, size, size);
			Rectangle? filterButton = this.FilterButtonRect(column, header);
			int right = filterButton.HasValue ? filterButton.Value.Left - 2 : header.Right - (this.AllowsRowSummaries(column) ? this.LineHeight : 3);
			return new Rectangle(right - size, top, size, size);
		}

		/// <summary>The cells the header's check box checks: those of the band, of the rows collection, or none.</summary>
		private IEnumerable<UltraGridCell> HeaderCheckCells(ColumnHeader header, RowsCollection rows)
		{
			HeaderCheckBoxSynchronization synchronization = header.CheckBoxSynchronizationResolved;
			IEnumerable<RowsCollection> collections = synchronization == HeaderCheckBoxSynchronization.Band ? this.RowsCollectionsOf(header.Band, this.Rows)
				: synchronization == HeaderCheckBoxSynchronization.RowsCollection && rows != null ? new[] { rows } : Enumerable.Empty<RowsCollection>();
			return collections.SelectMany(c => c.DataRows()).Where(r => r.Band == header.Band && !IsTemplateRow(r)).Select(r => r.Cells[header.Column]);
		}

		private CheckState HeaderCheckState(ColumnHeader header, RowsCollection rows)
		{
			if (!(header.Column.EditorResolved is CheckEditor) || header.CheckBoxSynchronizationResolved == HeaderCheckBoxSynchronization.None)
				return this.checkedHeaders.Contains(header) ? CheckState.Checked : CheckState.Unchecked;
			List<UltraGridCell> cells = this.HeaderCheckCells(header, rows).ToList();
			List<CheckState> states = cells.Select(this.CellCheckState).ToList();
			return states.Count > 0 && states.All(s => s == CheckState.Checked) ? CheckState.Checked : states.All(s => s == CheckState.Unchecked) ? CheckState.Unchecked : CheckState.Indeterminate;
		}

		private void DrawHeaderCheckBox(Graphics graphics, ColumnHeader header, RowsCollection rows, Rectangle box)
		{
			DrawCheckState(graphics, box, this.HeaderCheckState(header, rows));
		}

		/// <summary>A press on a header's check box flips its check (and that of the cells it checks); true when the press was on one.</summary>
		private bool OnHeaderCheckBoxMouseDown(ColumnHeader header, Rectangle bounds, Point point)
		{
			Rectangle? box = this.HeaderCheckBoxRect(header.Column, bounds);
			if (!box.HasValue || !Rectangle.Inflate(box.Value, 2, 2).Contains(point))
				return false;
			this.EndCellEdit(true);
			int y;
			RowsCollection rows = this.GetLineAt(point, out y) as RowsCollection;
			bool check = this.HeaderCheckState(header, rows) != CheckState.Checked;
			HeaderCheckBoxSynchronization synchronization = header.CheckBoxSynchronizationResolved;
			if (header.Column.EditorResolved is CheckEditor && synchronization != HeaderCheckBoxSynchronization.None)
				header.Column.SetHeaderCheckedState(synchronization == HeaderCheckBoxSynchronization.RowsCollection ? rows : null, check);
			else if (check)
				this.checkedHeaders.Add(header);
			else
				this.checkedHeaders.Remove(header);
			this.Invalidate();
			return true;
		}
	}
}
