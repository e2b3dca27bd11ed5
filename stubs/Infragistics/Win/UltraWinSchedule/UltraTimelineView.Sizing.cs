// Stand-in for the vendor control library (not its code): the timeline view's column and owner row sizing, and the dragging of their borders.
namespace Infragistics.Win.UltraWinSchedule
{
	public partial class UltraTimelineView
	{
		/// <summary>A column's width: ColumnWidth under Fixed; under ExpandToFit the columns widen so that as many whole ones as fit at
		/// ColumnWidth fill the width; under ScaleToFillEqualSizing the whole number of columns nearest to ColumnWidth's fill it, equally wide.</summary>
		private int SizedColumnWidth(int width)
		{
			int area = this.ClientSize.Width - this.OwnerHeaderWidth;
			if (this.ColumnSizing == TimelineViewColumnSizing.Fixed || area <= width / 2)
				return width;
			int count = this.ColumnSizing == TimelineViewColumnSizing.ExpandToFit ? area / width : (int)System.Math.Round((double)area / width);
			return area / System.Math.Max(1, count);
		}

		/// <summary>How many columns are drawn: those that fill the width when sized to it, else one more, cut at the right edge.</summary>
		private int ColumnsShown
		{
			get
			{
				int area = this.ClientSize.Width - this.OwnerHeaderWidth;
				return this.ColumnSizing == TimelineViewColumnSizing.Fixed ? area / this.ColumnPixels + 1 : System.Math.Max(1, area / this.ColumnPixels);
			}
		}

		private readonly System.Collections.Generic.Dictionary<Owner, int> rowHeights = new System.Collections.Generic.Dictionary<Owner, int>();
		private int rowHeight;

		/// <summary>An owner's row height for its bars' height: under ShrinkToFit just its bars'; under VariableHeight the height its border was
		/// dragged to, under Fixed the one all rows were dragged to, else its bars' (at least the lowest row's).</summary>
		private int RowHeight(Owner owner, int content)
		{
			int dragged;
			if (this.OwnerSizing == TimelineViewOwnerSizing.ShrinkToFit)
				return System.Math.Max(BarHeight + 6, content);
			if (this.OwnerSizing == TimelineViewOwnerSizing.VariableHeight && this.rowHeights.TryGetValue(owner, out dragged))
				return dragged;
			if (this.OwnerSizing == TimelineViewOwnerSizing.Fixed && this.rowHeight > 0)
				return this.rowHeight;
			return System.Math.Max(MinRowHeight, content);
		}

		private const int BorderReach = 3;
		private int dragColumnLeft = -1;
		private Owner dragRow;
		private int dragRowTop;

		/// <summary>The left edge of the column whose right border (in the header bands) is at the point, else -1.</summary>
		private int ColumnBorderAt(System.Drawing.Point point)
		{
			int width = this.ColumnPixels, x = point.X - this.OwnerHeaderWidth;
			if (point.Y < 0 || point.Y >= this.HeaderHeight || x < 0)
				return -1;
			int column = (x + width / 2) / width;
			return column >= 1 && System.Math.Abs(x - column * width) <= BorderReach ? this.OwnerHeaderWidth + (column - 1) * width : -1;
		}

		/// <summary>The row whose bottom border (in the owner headers) is at the point, where its height can be dragged (not under ShrinkToFit), else null.</summary>
		private Owner RowBorderAt(System.Drawing.Point point, out int top)
		{
			top = 0;
			if (this.OwnerSizing == TimelineViewOwnerSizing.ShrinkToFit || point.X >= this.OwnerHeaderWidth)
				return null;
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Owner, System.Drawing.Rectangle>> rows;
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle>> bars;
			this.LayoutRows(out rows, out bars);
			foreach (System.Collections.Generic.KeyValuePair<Owner, System.Drawing.Rectangle> row in rows)
				if (System.Math.Abs(point.Y - row.Value.Bottom) <= BorderReach)
				{
					top = row.Value.Top;
					return row.Key;
				}
			return null;
		}

		/// <summary>A left press on a column border (in the header bands) or on an owner row's bottom border (in the owner headers) begins dragging it.</summary>
		protected override void OnMouseDown(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseDown(e);
			if (e.Button != System.Windows.Forms.MouseButtons.Left || this.InAppointmentGesture)
				return;
			this.dragColumnLeft = this.ColumnBorderAt(e.Location);
			this.dragRow = this.dragColumnLeft < 0 ? this.RowBorderAt(e.Location, out this.dragRowTop) : null;
		}

		/// <summary>A dragged column border sets the column width (all columns, sized again as ColumnSizing says); a dragged row border
		/// that row's height (VariableHeight) or every row's (Fixed). Over a border the cursor shows that it can be dragged.</summary>
		protected override void OnMouseMove(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseMove(e);
			if (this.dragColumnLeft >= 0)
			{
				this.ColumnWidth = System.Math.Max(10, e.X - this.dragColumnLeft);
				this.Invalidate();
				return;
			}
			if (this.dragRow != null)
			{
				int height = System.Math.Max(8, e.Y - this.dragRowTop);
				if (this.OwnerSizing == TimelineViewOwnerSizing.VariableHeight)
					this.rowHeights[this.dragRow] = height;
				else
					this.rowHeight = height;
				this.Invalidate();
				return;
			}
			if (e.Button != System.Windows.Forms.MouseButtons.None)
				return;
			int top;
			System.Windows.Forms.Cursor cursor = this.ColumnBorderAt(e.Location) >= 0 ? System.Windows.Forms.Cursors.VSplit
				: this.RowBorderAt(e.Location, out top) != null ? System.Windows.Forms.Cursors.HSplit : System.Windows.Forms.Cursors.Default;
			if (this.Cursor != cursor)
				this.Cursor = cursor;
		}

		protected override void OnMouseUp(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseUp(e);
			this.dragColumnLeft = -1;
			this.dragRow = null;
		}
	}
}
