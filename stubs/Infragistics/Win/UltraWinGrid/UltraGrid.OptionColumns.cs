// Stand-in for the vendor control library (not its code): the grid's option (radio button) columns (the rest of the grid is in
// UltraGrid.cs). A column styled RadioButton or RadioButtonGroup shows a radio button in each cell; a click picks the cell (true)
// and clears the column's other picks: in every rows collection of the band for RadioButton, in the cell's own rows collection
// for RadioButtonGroup.
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		internal static bool IsOptionColumn(UltraGridColumn column)
		{
			return column.Style == ColumnStyle.RadioButton || column.Style == ColumnStyle.RadioButtonGroup;
		}

		/// <summary>The size of a cell's check box or option button, larger under touch metrics.</summary>
		private int GlyphSize
		{
			get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 13); }
		}

		private void DrawOption(Graphics graphics, Rectangle cellBounds, object value)
		{
			ControlPaint.DrawRadioButton(graphics, cellBounds.X + 3, cellBounds.Y + (cellBounds.Height - this.GlyphSize) / 2, this.GlyphSize, this.GlyphSize, ButtonState.Flat | (value is bool && (bool)value ? ButtonState.Checked : ButtonState.Normal));
		}

		/// <summary>Clears the picks of the picked cell's column in the other rows its style groups it with.</summary>
		private void ClearOtherOptions(UltraGridCell picked)
		{
			IEnumerable<RowsCollection> groups = picked.Column.Style == ColumnStyle.RadioButtonGroup
				? new[] { picked.Row.ParentCollection ?? this.Rows } : this.RowsCollectionsOf(picked.Band, this.Rows);
			foreach (RowsCollection rows in groups)
				foreach (UltraGridRow row in rows.DataRows())
					if (row != picked.Row && row.Band == picked.Band && object.Equals(row.Cells[picked.Column].Value, true))
						row.Cells[picked.Column].Value = false;
			this.Invalidate();
		}

		private IEnumerable<RowsCollection> RowsCollectionsOf(UltraGridBand band, RowsCollection rows)
		{
			if (rows.Band == band)
				yield return rows;
			foreach (UltraGridRow row in rows.DataRows())
				foreach (RowsCollection children in row.ChildRowsCollections)
					foreach (RowsCollection found in this.RowsCollectionsOf(band, children))
						yield return found;
		}
	}
}
