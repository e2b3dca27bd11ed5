// Stand-in for the vendor control library (not its code): column swapping (the rest of the grid is in UltraGrid.cs). Where the band's,
// else the layout's AllowColSwapping is WithinBand or WithinGroup, each column header shows a swap button at its right end (left of
// its pin, filter or summary button). A press on it drops down a list of the other shown columns the column may trade places with:
// those of its band, under WithinGroup those of its group. A pick swaps the two columns' places (visible position and fixed state).
// Where the header's FixedHeaderIndicator is InSwapDropDown, it shows the button too, and the list starts with Fix Header (or Unfix
// Header while the column is fixed), which fixes or frees the column.
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The swap drop-down last shown.</summary>
		private ContextMenuStrip colSwapDropDown;

		private AllowColSwapping ColSwappingOf(UltraGridBand band)
		{
			return band.Override.AllowColSwapping != AllowColSwapping.Default ? band.Override.AllowColSwapping : this.displayLayout.Override.AllowColSwapping;
		}

		/// <summary>True where the band's columns may trade places (WithinBand or WithinGroup).</summary>
		private bool SwapsColumns(UltraGridBand band)
		{
			AllowColSwapping swapping = this.ColSwappingOf(band);
			return swapping == AllowColSwapping.WithinBand || swapping == AllowColSwapping.WithinGroup;
		}

		/// <summary>The header's swap button, left of its pin, filter or summary button, or null where its band's columns aren't swapped and it offers no Fix Header.</summary>
		private Rectangle? SwapButtonRect(UltraGridColumn column, Rectangle header)
		{
			if (!this.SwapsColumns(column.Band) && this.FixedHeaderIndicatorOf(column) != FixedHeaderIndicator.InSwapDropDown)
				return null;
			Rectangle? before = this.PinButtonRect(column, header) ?? this.FilterButtonRect(column, header);
			int right = before.HasValue ? before.Value.Left - 2 : header.Right - (this.AllowsRowSummaries(column) ? this.LineHeight : 0);
			int size = this.LineHeight - 6;
			return new Rectangle(right - size - 3, header.Y + (header.Height - size) / 2, size, size);
		}

		/// <summary>A button with a two-headed arrow.</summary>
		private static void DrawSwapButton(Graphics graphics, Rectangle button)
		{
			ControlPaint.DrawButton(graphics, button, ButtonState.Normal);
			int middle = button.Y + button.Height / 2, left = button.X + 3, right = button.Right - 4;
			graphics.DrawLine(Pens.Black, left, middle, right, middle);
			graphics.DrawLines(Pens.Black, new[] { new Point(left + 3, middle - 3), new Point(left, middle), new Point(left + 3, middle + 3) });
			graphics.DrawLines(Pens.Black, new[] { new Point(right - 3, middle - 3), new Point(right, middle), new Point(right - 3, middle + 3) });
		}

		/// <summary>A press on a header's swap button drops down the columns its column may trade places with; true when the press was on one.</summary>
		private bool OnSwapButtonMouseDown(ColumnHeader header, Rectangle bounds, Point point)
		{
			Rectangle? button = this.SwapButtonRect(header.Column, bounds);
			if (!button.HasValue || !button.Value.Contains(point))
				return false;
			UltraGridColumn column = header.Column;
			bool swaps = this.SwapsColumns(column.Band), withinGroup = this.ColSwappingOf(column.Band) == AllowColSwapping.WithinGroup;
			if (this.colSwapDropDown != null)
				this.colSwapDropDown.Dispose();
			ContextMenuStrip menu = this.colSwapDropDown = new ContextMenuStrip();
			if (this.FixedHeaderIndicatorOf(column) == FixedHeaderIndicator.InSwapDropDown)
				menu.Items.Add(header.Fixed ? "Unfix Header" : "Fix Header", null, (s, e) => header.Fixed = !header.Fixed);
			foreach (UltraGridColumn other in column.Band.Columns.Where(c => swaps && c != column && !c.Hidden && !this.HiddenByCollapsedGroup(c) && (!withinGroup || GroupOf(c) == GroupOf(column))).OrderBy(GroupOrder).ThenBy(c => c.Header.VisiblePosition))
			{
				UltraGridColumn target = other;
				menu.Items.Add(other.Header.Caption, null, (s, e) => this.SwapColumns(column, target));
			}
			menu.Show(this, new Point(button.Value.Left, button.Value.Bottom));
			return true;
		}

		/// <summary>The two columns trade places, then AfterColPosChanged is raised.</summary>
		private void SwapColumns(UltraGridColumn column, UltraGridColumn other)
		{
			int position = column.Header.VisiblePosition;
			bool isFixed = column.Header.Fixed;
			column.Header.SetVisiblePosition(other.Header.VisiblePosition);
			column.Header.Fixed = other.Header.Fixed;
			other.Header.SetVisiblePosition(position);
			other.Header.Fixed = isFixed;
			if (this.AfterColPosChanged != null)
				this.AfterColPosChanged(this, new AfterColPosChangedEventArgs());
			this.Invalidate();
		}
	}
}
