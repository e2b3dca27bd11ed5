// Stand-in for the vendor control library (not its code): the check boxes of column headers (the rest of the grid is in
// UltraGrid.cs). A header shows one where its, else its band's, else the layout's HeaderCheckBoxVisibility is Always, or is
// WhenUsingCheckEditor and the column's cells are check boxes; it sits at the header's left, right or middle, or above or below the caption
// (HeaderCheckBoxAlignment).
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
			HeaderCheckBoxAlignment alignment = this.HeaderCheckBoxAlignmentOf(column.Band);
			int size = this.GlyphSize;
			int top = header.Y + (header.Height - size) / 2;
			int center = header.X + (header.Width - size) / 2;
			if (alignment == HeaderCheckBoxAlignment.Center)
				return new Rectangle(center, top, size, size);
			if (alignment == HeaderCheckBoxAlignment.Top || alignment == HeaderCheckBoxAlignment.Bottom)
				return new Rectangle(center, header.Y + (header.Height / 2 - size) / 2 + (alignment == HeaderCheckBoxAlignment.Bottom ? header.Height / 2 : 0), size, size);
			if (alignment != HeaderCheckBoxAlignment.Right)
				return new Rectangle(header.X + 3, top, size, size);
			Rectangle? filterButton = this.FilterButtonRect(column, header);
			int right = filterButton.HasValue ? filterButton.Value.Left - 2 : header.Right - (this.AllowsRowSummaries(column) ? this.LineHeight : 3);
			return new Rectangle(right - size, top, size, size);
		}

		private HeaderCheckBoxAlignment HeaderCheckBoxAlignmentOf(UltraGridBand band)
		{
			return band.Override.HeaderCheckBoxAlignment != HeaderCheckBoxAlignment.Default ? band.Override.HeaderCheckBoxAlignment : this.displayLayout.Override.HeaderCheckBoxAlignment;
		}

		/// <summary>Whether a header of the band shows its check box above or below its caption (the headers then take two lines at least).</summary>
		private bool StacksHeaderCheckBoxes(UltraGridBand band)
		{
			HeaderCheckBoxAlignment alignment = this.HeaderCheckBoxAlignmentOf(band);
			return (alignment == HeaderCheckBoxAlignment.Top || alignment == HeaderCheckBoxAlignment.Bottom) && band.Columns.Cast<UltraGridColumn>().Any(c => !c.Hidden && this.ShowsHeaderCheckBox(c));
		}

		/// <summary>The caption takes the header's room beside its check box: right of it (Left, Center), left of it (Right), below it (Top) or above it (Bottom).</summary>
		private void PlaceHeaderCaption(UltraGridColumn column, Rectangle box, ref Rectangle text, ref int right)
		{
			switch (this.HeaderCheckBoxAlignmentOf(column.Band))
			{
				case HeaderCheckBoxAlignment.Right:
					right = box.Left - 2;
					break;
				case HeaderCheckBoxAlignment.Top:
					text = Rectangle.FromLTRB(text.Left, box.Bottom, text.Right, text.Bottom);
					break;
				case HeaderCheckBoxAlignment.Bottom:
					text = Rectangle.FromLTRB(text.Left, text.Top, text.Right, box.Top);
					break;
				default:
					text.X = box.Right + 3;
					break;
			}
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
