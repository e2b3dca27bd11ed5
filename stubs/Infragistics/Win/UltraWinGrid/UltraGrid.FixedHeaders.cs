// Stand-in for the vendor control library (not its code): the looks and pin buttons of fixed headers (the rest of the grid is in
// UltraGrid.cs). Where the layout uses fixed headers, a fixed column's header takes the fixed header appearance and its cells the
// fixed cell appearance, with a line in FixedCellSeparatorColor right of the last fixed column; where the band's, else the layout's
// FixedHeaderIndicator is Default or Button, each header shows a pin button at its right end (left of its filter or summary button)
// that fixes or frees the column; where it is InSwapDropDown, the header's swap drop-down offers that (UltraGrid.ColumnSwapping.cs).
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		private bool IsFixedColumn(UltraGridColumn column)
		{
			return this.displayLayout.UseFixedHeaders && column.Header.Fixed;
		}

		/// <summary>The band's, else the layout's fixed appearance (part) of a fixed column, or null.</summary>
		private Appearance FixedAppearance(UltraGridColumn column, System.Func<UltraGridOverride, Appearance> part, bool ofBand)
		{
			return this.IsFixedColumn(column) ? part(ofBand ? column.Band.Override : this.displayLayout.Override) : null;
		}

		/// <summary>The fixed cell appearance's colour (part) for a cell of a fixed column, or Empty.</summary>
		private Color FixedCellColor(UltraGridColumn column, System.Func<Appearance, Color> part)
		{
			foreach (bool ofBand in new[] { true, false })
			{
				Appearance appearance = this.FixedAppearance(column, o => o.FixedCellAppearance, ofBand);
				if (appearance != null && !part(appearance).IsEmpty)
					return part(appearance);
			}
			return Color.Empty;
		}

		/// <summary>How the column's header shows that it can be fixed: the band's, else the layout's FixedHeaderIndicator; None without fixed headers.</summary>
		private FixedHeaderIndicator FixedHeaderIndicatorOf(UltraGridColumn column)
		{
			if (!this.displayLayout.UseFixedHeaders)
				return FixedHeaderIndicator.None;
			return column.Band.Override.FixedHeaderIndicator != FixedHeaderIndicator.Default ? column.Band.Override.FixedHeaderIndicator : this.displayLayout.Override.FixedHeaderIndicator;
		}

		/// <summary>The header's pin button at its right end (left of its filter or summary button), or null where the headers show none.</summary>
		private Rectangle? PinButtonRect(UltraGridColumn column, Rectangle header)
		{
			FixedHeaderIndicator indicator = this.FixedHeaderIndicatorOf(column);
			if (indicator != FixedHeaderIndicator.Default && indicator != FixedHeaderIndicator.Button)
				return null;
			// Left of the filter button, else of the summary button.
			Rectangle? filterButton = this.FilterButtonRect(column, header);
			int right = filterButton.HasValue ? filterButton.Value.Left - 2 : header.Right - (this.AllowsRowSummaries(column) ? this.LineHeight : 0);
			int size = this.LineHeight - 6;
			return new Rectangle(right - size - 3, header.Y + (header.Height - size) / 2, size, size);
		}

		/// <summary>A pin: a round head on a needle, the head filled while the column is fixed.</summary>
		private static void DrawPinButton(Graphics graphics, Rectangle button, bool pinned)
		{
			ControlPaint.DrawButton(graphics, button, pinned ? ButtonState.Pushed : ButtonState.Normal);
			Rectangle head = new Rectangle(button.X + button.Width / 4, button.Y + 2, button.Width / 2, button.Width / 2);
			if (pinned)
				graphics.FillEllipse(Brushes.Black, head);
			graphics.DrawEllipse(Pens.Black, head);
			graphics.DrawLine(Pens.Black, head.X + head.Width / 2, head.Bottom, head.X + head.Width / 2, button.Bottom - 2);
		}

		/// <summary>A press on a header's pin button fixes or frees its column; true when the press was on one.</summary>
		private bool OnPinButtonMouseDown(ColumnHeader header, Rectangle bounds, Point point)
		{
			Rectangle? button = this.PinButtonRect(header.Column, bounds);
			if (!button.HasValue || !button.Value.Contains(point))
				return false;
			header.Fixed = !header.Fixed;
			this.Invalidate();
			return true;
		}
	}
}
