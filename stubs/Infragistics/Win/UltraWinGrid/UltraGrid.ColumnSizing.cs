// Stand-in for the vendor control library (not its code): sizing columns by dragging a header's right edge (the rest of the grid
// is in UltraGrid.cs). Where the band's (else the layout's) AllowColSizing isn't None and the column's width isn't locked, the
// mouse over a header's right edge (or a cell's right border, as the ColumnSizingArea says) shows the sizing cursor, and a left press there drags the edge: a vertical bar
// follows the mouse over the grid, and on release the column takes the width the mouse gives it (within its MinWidth and MaxWidth,
// at least one pixel) while the other columns keep theirs; AfterColPosChanged follows the release.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		private UltraGridColumn sizingColumn;
		private int sizingStartX;
		private int sizingStartWidth;
		/// <summary>Where the bar that a drag shows stands (the column's right edge at the width the mouse gives it).</summary>
		private int sizingBarX;

		private void HookColumnSizing()
		{
			this.MouseMove += this.OnColumnSizingMouseMove;
			this.MouseUp += this.OnColumnSizingMouseUp;
		}

		/// <summary>Whether the column may be sized by dragging its header's edge.</summary>
		private bool AllowsColSizing(UltraGridColumn column)
		{
			AllowColSizing allow = column.Band != null && column.Band.Override.AllowColSizing != AllowColSizing.Default ? column.Band.Override.AllowColSizing : this.displayLayout.Override.AllowColSizing;
			return allow != AllowColSizing.None && !column.LockedWidth;
		}

		/// <summary>The column whose header's right edge, or cell's right border (three pixels either side), is at the point and may be sized there (null: none).</summary>
		private UltraGridColumn SizableColumnAt(Point point)
		{
			foreach (KeyValuePair<HeaderBase, Rectangle> bounds in this.GetHeaderBounds())
			{
				ColumnHeader header = bounds.Key as ColumnHeader;
				if (header != null && point.Y >= bounds.Value.Top && point.Y < bounds.Value.Bottom && Math.Abs(point.X - bounds.Value.Right) <= 3
					&& bounds.Value.Width > 0 && this.AllowsColSizing(header.Column) && this.SizesByArea(header.Column, true))
					return header.Column;
			}
			int y;
			UltraGridRow row = this.GetLineAt(point, out y) as UltraGridRow;
			if (row != null)
				foreach (KeyValuePair<UltraGridColumn, Rectangle> bounds in this.GetCellBounds(row.Band, y))
					if (Math.Abs(point.X - bounds.Value.Right) <= 3 && bounds.Value.Width > 0 && this.AllowsColSizing(bounds.Key) && this.SizesByArea(bounds.Key, false))
						return bounds.Key;
			return null;
		}

		/// <summary>Whether the band's (else the layout's) ColumnSizingArea sizes the column by its header's edge (header), else by its cells' borders: headers only by default, cells only, or both (EntireColumn).</summary>
		private bool SizesByArea(UltraGridColumn column, bool header)
		{
			ColumnSizingArea area = column.Band != null && column.Band.Override.ColumnSizingArea != ColumnSizingArea.Default ? column.Band.Override.ColumnSizingArea : this.displayLayout.Override.ColumnSizingArea;
			return area == ColumnSizingArea.EntireColumn || (header ? area != ColumnSizingArea.CellsOnly : area == ColumnSizingArea.CellsOnly);
		}

		/// <summary>A left press on a sizable header edge starts sizing its column; true where it did.</summary>
		private bool OnColumnSizingMouseDown(Point point)
		{
			UltraGridColumn column = this.SizableColumnAt(point);
			if (column == null)
				return false;
			this.EndCellEdit(true);
			this.sizingColumn = column;
			this.sizingStartX = point.X;
			this.sizingStartWidth = column.Width;
			this.MoveSizingBar(point.X);
			this.Capture = true;
			this.Cursor = Cursors.SizeWE;
			return true;
		}

		private void OnColumnSizingMouseMove(object sender, MouseEventArgs e)
		{
			if (this.sizingColumn != null)
			{
				this.MoveSizingBar(this.sizingStartX + this.SizingWidth(e.X) - this.sizingStartWidth);
				return;
			}
			if (e.Button == MouseButtons.None)
				this.FollowSizingCursor(this.SizableColumnAt(e.Location) != null, Cursors.SizeWE);
		}

		/// <summary>The width the drag gives the column with the mouse at x (within its MinWidth and MaxWidth, at least one pixel).</summary>
		private int SizingWidth(int x)
		{
			int width = Math.Max(Math.Max(1, this.sizingColumn.MinWidth), this.sizingStartWidth + x - this.sizingStartX);
			return this.sizingColumn.MaxWidth > 0 ? Math.Min(width, this.sizingColumn.MaxWidth) : width;
		}

		/// <summary>Moves the drag's bar to x, redrawing where it stood and where it goes.</summary>
		private void MoveSizingBar(int x)
		{
			this.Invalidate(new Rectangle(this.sizingBarX - 1, 0, 2, this.ClientSize.Height));
			this.sizingBarX = x;
			this.Invalidate(new Rectangle(x - 1, 0, 2, this.ClientSize.Height));
		}

		/// <summary>Draws the drag's bar, two pixels wide down the grid, over what the grid drew (OnPaint), while a column is sized.</summary>
		private void DrawSizingBar(Graphics graphics)
		{
			if (this.sizingColumn != null)
				graphics.FillRectangle(SystemBrushes.ControlDarkDark, this.sizingBarX - 1, 0, 2, this.ClientSize.Height);
		}

		private void OnColumnSizingMouseUp(object sender, MouseEventArgs e)
		{
			if (this.sizingColumn == null)
				return;
			UltraGridColumn column = this.sizingColumn;
			int width = this.SizingWidth(e.X);
			this.sizingColumn = null;
			this.Capture = false;
			this.Cursor = Cursors.Default;
			column.Width = width;
			this.SyncUIElement();
			this.Invalidate();
			if (this.AfterColPosChanged != null)
				this.AfterColPosChanged(this, new AfterColPosChangedEventArgs());
		}
	}
}
