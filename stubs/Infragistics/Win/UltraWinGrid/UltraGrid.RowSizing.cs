// Stand-in for the vendor control library (not its code): sizing rows by dragging a row's bottom edge (the rest of the grid is in
// UltraGrid.cs). Where the band's (else the layout's) RowSizing lets the user size rows (not Fixed or AutoFixed), the mouse over a row's
// bottom edge, on its row selector or its cells' border as the RowSizingArea says (by default the selector, the border where the band shows
// no selectors), shows the sizing cursor, and a left press there drags the edge: Free and AutoFree size that row, the default (Sychronized)
// all rows of its band together. AfterRowResize follows the drag.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The heights users gave single rows (Free, AutoFree) and all rows of a band (synchronized).</summary>
		private readonly Dictionary<UltraGridRow, int> sizedRowHeights = new Dictionary<UltraGridRow, int>();
		private readonly Dictionary<UltraGridBand, int> sizedBandRowHeights = new Dictionary<UltraGridBand, int>();

		private UltraGridRow sizingRow;
		private int sizingStartY;
		private int sizingStartHeight;
		private int sizingLines;

		private void HookRowSizing()
		{
			this.MouseMove += this.OnRowSizingMouseMove;
			this.MouseUp += this.OnRowSizingMouseUp;
		}

		/// <summary>The band's, else the layout's RowSizing (the default: synchronized).</summary>
		private RowSizing RowSizingOf(UltraGridBand band)
		{
			return band.Override.RowSizing != RowSizing.Default ? band.Override.RowSizing : this.displayLayout.Override.RowSizing;
		}

		/// <summary>The height the user gave the row (or all rows of its band), else the height laid out.</summary>
		private int SizedRowHeight(UltraGridRow row, int height)
		{
			RowSizing sizing = this.RowSizingOf(row.Band);
			int sized;
			if (sizing == RowSizing.Free || sizing == RowSizing.AutoFree)
				return this.sizedRowHeights.TryGetValue(row, out sized) ? sized : height;
			if (sizing == RowSizing.Default || sizing == RowSizing.Sychronized)
				return this.sizedBandRowHeights.TryGetValue(row.Band, out sized) ? sized : height;
			return height;
		}

		/// <summary>The row's height where the lines were last laid out (laid out now where they weren't yet): a line's, else its own (Row.Height).</summary>
		internal int ShownRowHeight(UltraGridRow row)
		{
			if (this.lineHeight == 0)
				this.GetLines();
			int height;
			return this.rowHeights.TryGetValue(row, out height) ? height : this.lineHeight;
		}

		/// <summary>Sizes the row to the height as a drag of its bottom edge does under the RowSizing in force (Row.Height).</summary>
		internal void SizeRow(UltraGridRow row, int height)
		{
			RowSizing sizing = this.RowSizingOf(row.Band);
			if (height == this.ShownRowHeight(row) || sizing == RowSizing.Fixed || sizing == RowSizing.AutoFixed)
				return;
			if (sizing == RowSizing.Free || sizing == RowSizing.AutoFree)
				this.sizedRowHeights[row] = height;
			else
				this.sizedBandRowHeights[row.Band] = height;
			this.Invalidate();
		}

		/// <summary>The data row whose bottom edge (three pixels either side; its cells' or its preview's) is at the point where the user may size it there (null: none).</summary>
		private UltraGridRow SizableRowAt(Point point)
		{
			List<object> lines = this.GetLines();
			foreach (int index in new[] { this.LineIndexAt(point.Y - 3), this.LineIndexAt(point.Y + 3) })
			{
				// A row's edge is below its cells, and below its preview where it has one.
				object line = index >= 0 && index < lines.Count ? lines[index] : null;
				UltraGridRow row = line is AutoPreviewLine ? ((AutoPreviewLine)line).Row : line as UltraGridRow;
				if (row == null || row.ListObject == null || row.IsGroupByRow || IsFilterRow(row) || (index + 1 < lines.Count && lines[index + 1] == row)
					|| Math.Abs(point.Y - this.LineTop(index) - this.lineHeights[index]) > 3)
					continue;
				RowSizing sizing = this.RowSizingOf(row.Band);
				if (sizing == RowSizing.Fixed || sizing == RowSizing.AutoFixed)
					return null;
				int left = this.RowIndent(row.Band), selector = this.RowSelectorWidth(row.Band);
				RowSizingArea area = row.Band.Override.RowSizingArea != RowSizingArea.Default ? row.Band.Override.RowSizingArea : this.displayLayout.Override.RowSizingArea;
				if (area == RowSizingArea.Default)
					area = selector > 0 ? RowSizingArea.RowSelectorsOnly : RowSizingArea.RowBordersOnly;
				bool onSelector = point.X >= left && point.X < left + selector;
				bool onBorder = point.X >= left + selector;
				return (onSelector && area != RowSizingArea.RowBordersOnly) || (onBorder && area != RowSizingArea.RowSelectorsOnly) ? row : null;
			}
			return null;
		}

		/// <summary>A left press on a sizable row's bottom edge starts sizing the row; true where it did.</summary>
		private bool OnRowSizingMouseDown(Point point)
		{
			UltraGridRow row = this.SizableRowAt(point);
			if (row == null)
				return false;
			this.EndCellEdit(true);
			List<object> lines = this.GetLines();
			int index = lines.IndexOf(row);
			this.sizingRow = row;
			this.sizingStartY = point.Y;
			this.sizingStartHeight = this.lineHeights[index];
			this.sizingLines = lines.LastIndexOf(row) - index + 1;
			this.Capture = true;
			this.Cursor = Cursors.SizeNS;
			return true;
		}

		private void OnRowSizingMouseMove(object sender, MouseEventArgs e)
		{
			if (this.sizingRow != null)
			{
				UltraGridBand band = this.sizingRow.Band;
				int min = Math.Max(this.Font.Height, band.Override.MinRowHeight > 0 ? band.Override.MinRowHeight : this.displayLayout.Override.MinRowHeight);
				int height = Math.Max(min, this.sizingStartHeight + (e.Y - this.sizingStartY) / this.sizingLines);
				if (height != this.SizedRowHeight(this.sizingRow, -1))
				{
					RowSizing sizing = this.RowSizingOf(band);
					if (sizing == RowSizing.Free || sizing == RowSizing.AutoFree)
						this.sizedRowHeights[this.sizingRow] = height;
					else
						this.sizedBandRowHeights[band] = height;
					this.Invalidate();
				}
				return;
			}
			if (e.Button == MouseButtons.None)
				this.FollowSizingCursor(this.SizableRowAt(e.Location) != null, Cursors.SizeNS);
		}

		/// <summary>Shows the sizing cursor while the mouse is over an edge it may size (a row's here, a column's in UltraGrid.ColumnSizing.cs), and the default one as it leaves such an edge.</summary>
		private void FollowSizingCursor(bool sizable, Cursor cursor)
		{
			if (sizable)
				this.Cursor = cursor;
			else if (this.Cursor == cursor)
				this.Cursor = Cursors.Default;
		}

		private void OnRowSizingMouseUp(object sender, MouseEventArgs e)
		{
			if (this.sizingRow == null)
				return;
			UltraGridRow row = this.sizingRow;
			bool sized = this.SizedRowHeight(row, this.sizingStartHeight) != this.sizingStartHeight;
			this.sizingRow = null;
			this.Capture = false;
			this.Cursor = Cursors.Default;
			if (sized && this.AfterRowResize != null)
				this.AfterRowResize(this, new RowEventArgs { Row = row });
		}
	}
}
