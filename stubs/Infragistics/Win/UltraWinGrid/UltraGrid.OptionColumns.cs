// Stand-in for the vendor control library (not its code): the grid's option (radio button) columns (the rest of the grid is in
// UltraGrid.cs). A column styled RadioButton or RadioButtonGroup shows a radio button in each cell; a click picks the cell (true)
// and clears the column's other picks: in every rows collection of the band for RadioButton, in the cell's own rows collection
// for RadioButtonGroup. A column whose editor is an option set shows the set's items side by side in each cell, an option button
// and its text each, the one of the cell's value picked; a click on one gives the cell that item's value (a key that edits the
// cell picks the next item).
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

		/// <summary>Where the last mouse press on the grid was (a pressed cell's option set item is picked by it).</summary>
		private Point mouseDownPoint = new Point(-1, -1);

		/// <summary>The option set editing the column's cells (its editor component or control), or null.</summary>
		private static Infragistics.Win.UltraWinEditors.UltraOptionSet OptionSetOf(UltraGridColumn column)
		{
			return (column.EditorComponent ?? column.EditorControl) as Infragistics.Win.UltraWinEditors.UltraOptionSet;
		}

		/// <summary>Each item of the option set with its button and text in the cell, left to right, on as many lines as the cell's width
		/// needs (the lines centred in its height).</summary>
		private List<KeyValuePair<ValueListItem, Rectangle>> OptionSetItemBounds(Infragistics.Win.UltraWinEditors.UltraOptionSet optionSet, Rectangle cellBounds)
		{
			List<KeyValuePair<ValueListItem, Rectangle>> bounds = new List<KeyValuePair<ValueListItem, Rectangle>>();
			int lineHeight = System.Math.Max(this.GlyphSize, this.Font.Height);
			int x = cellBounds.X + 3, line = 0;
			foreach (ValueListItem item in optionSet.Items)
			{
				int width = this.GlyphSize + 4 + TextRenderer.MeasureText(item.DisplayText ?? string.Empty, this.Font, Size.Empty, TextFormatFlags.NoPadding).Width;
				if (x > cellBounds.X + 3 && x + width > cellBounds.Right)
				{
					x = cellBounds.X + 3;
					line++;
				}
				bounds.Add(new KeyValuePair<ValueListItem, Rectangle>(item, new Rectangle(x, line, width, lineHeight)));
				x += width + 4;
			}
			int top = cellBounds.Y + (cellBounds.Height - (line + 1) * lineHeight) / 2;
			for (int i = 0; i < bounds.Count; i++)
			{
				Rectangle r = bounds[i].Value;
				bounds[i] = new KeyValuePair<ValueListItem, Rectangle>(bounds[i].Key, new Rectangle(r.X, top + r.Y * lineHeight, r.Width, lineHeight));
			}
			return bounds;
		}

		/// <summary>The width the column's option set takes with its items side by side (0: no option set).</summary>
		internal int OptionSetWidth(UltraGridColumn column)
		{
			Infragistics.Win.UltraWinEditors.UltraOptionSet optionSet = OptionSetOf(column);
			List<KeyValuePair<ValueListItem, Rectangle>> bounds = optionSet == null ? null : this.OptionSetItemBounds(optionSet, new Rectangle(0, 0, int.MaxValue / 2, 0));
			return bounds == null || bounds.Count == 0 ? 0 : bounds[bounds.Count - 1].Value.Right + 3;
		}

		private static bool IsItemValue(ValueListItem item, object value)
		{
			return object.Equals(item.DataValue, value) || (item.DataValue != null && value != null && !(value is System.DBNull) && item.DataValue.ToString() == value.ToString());
		}

		/// <summary>Draws the items laid out in the whole cell (WholeCellBounds), within its shown part.</summary>
		private void DrawOptionSet(Graphics graphics, Infragistics.Win.UltraWinEditors.UltraOptionSet optionSet, Rectangle cellBounds, Rectangle wholeBounds, object value, Color fore)
		{
			Region clip = graphics.Clip;
			graphics.SetClip(cellBounds, System.Drawing.Drawing2D.CombineMode.Intersect);
			foreach (KeyValuePair<ValueListItem, Rectangle> item in this.OptionSetItemBounds(optionSet, wholeBounds))
			{
				Rectangle r = item.Value;
				ControlPaint.DrawRadioButton(graphics, r.X, r.Y + (r.Height - this.GlyphSize) / 2, this.GlyphSize, this.GlyphSize, ButtonState.Flat | (IsItemValue(item.Key, value) ? ButtonState.Checked : ButtonState.Normal));
				TextRenderer.DrawText(graphics, item.Key.DisplayText, this.Font, new Rectangle(r.X + this.GlyphSize + 2, r.Y, r.Width - this.GlyphSize - 2, r.Height), fore, TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.NoPrefix);
			}
			graphics.Clip = clip;
		}

		/// <summary>Gives the cell the value of its option set's item under the last press (the next item's where the press was not in the cell); false where none is picked.</summary>
		private bool PickOptionSetItem(UltraGridCell cell, Infragistics.Win.UltraWinEditors.UltraOptionSet optionSet, Rectangle cellBounds)
		{
			List<KeyValuePair<ValueListItem, Rectangle>> items = this.OptionSetItemBounds(optionSet, this.WholeCellBounds(cell.Column, cellBounds));
			ValueListItem picked = null;
			if (cellBounds.Contains(this.mouseDownPoint))
			{
				foreach (KeyValuePair<ValueListItem, Rectangle> item in items)
					if (item.Value.Contains(this.mouseDownPoint))
						picked = item.Key;
			}
			else if (items.Count > 0)
				picked = items[(items.FindIndex(i => IsItemValue(i.Key, cell.Value)) + 1) % items.Count].Key;
			if (picked == null || IsItemValue(picked, cell.Value))
				return false;
			this.SetEditorValue(cell, picked.DataValue);
			this.RaiseCellChange(cell);
			this.CommitCellValue(cell, picked.DataValue);
			this.Invalidate();
			return true;
		}

		/// <summary>The whole of the column's cell whose shown part is cellBounds: of a cell scrolled partly under the left edge GetCellBounds gives only the part in view.</summary>
		private Rectangle WholeCellBounds(UltraGridColumn column, Rectangle cellBounds)
		{
			if (this.hScrollOffset == 0 || cellBounds.Width >= column.Width)
				return cellBounds;
			int saved = this.hScrollOffset;
			Rectangle whole = this.UnscrolledCellBounds(column.Band, cellBounds.Y, true).Find(k => k.Key == column).Value;
			return whole.X - saved < cellBounds.X && whole.Width > cellBounds.Width ? new Rectangle(whole.X - saved, cellBounds.Y, whole.Width, cellBounds.Height) : cellBounds;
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
