// Stand-in for the vendor control library (not its code): hot tracking and tool tips (the rest of the grid is in UltraGrid.cs).
// The cell, row and header under the mouse are hot: the layout's hot track appearances colour them (the hot cell, the other cells
// of the hot row, its row selector, the hot header) until the mouse leaves. Over an element given a tool tip item the tip shows the
// item's text; over a header, summary, cell or row its ToolTipText (a summary value's, else its summary's; a cell's, else its row's).
using System.Collections.Generic;
using System.Drawing;
using System.Linq;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		private UltraGridCell hotCell;
		private UltraGridRow hotRow;
		private HeaderBase hotHeader;

		/// <summary>Takes the cell, row and header under the point (none: the mouse left) as hot, redrawing where they change.</summary>
		private void SetHotElements(Point? point)
		{
			UltraGridOverride o = this.displayLayout.Override;
			if (new[] { o.HotTrackCellAppearance, o.HotTrackRowCellAppearance, o.HotTrackRowAppearance, o.HotTrackRowSelectorAppearance, o.HotTrackHeaderAppearance }.All(a => a.BackColor.IsEmpty && a.ForeColor.IsEmpty))
				return;
			int y;
			UltraGridCell cell = point.HasValue ? this.GetCellFromPoint(point.Value) : null;
			UltraGridRow row = point.HasValue ? this.GetLineAt(point.Value, out y) as UltraGridRow : null;
			HeaderBase header = point.HasValue ? this.HeaderAt(point.Value) : null;
			if (cell == this.hotCell && row == this.hotRow && header == this.hotHeader)
				return;
			this.hotCell = cell;
			this.hotRow = row;
			this.hotHeader = header;
			this.Invalidate();
		}

		private HeaderBase HeaderAt(Point point)
		{
			return this.GetHeaderBounds().Where(b => b.Value.Contains(point)).Select(b => b.Key).FirstOrDefault();
		}

		/// <summary>The hot track colour (part) of a hot cell, else of a cell of the hot row (row cell, else row appearance), or Empty.</summary>
		private Color HotCellColor(UltraGridCell cell, System.Func<Appearance, Color> part)
		{
			UltraGridOverride o = this.displayLayout.Override;
			Appearance[] appearances = cell == this.hotCell ? new[] { o.HotTrackCellAppearance, o.HotTrackRowCellAppearance, o.HotTrackRowAppearance }
				: cell.Row == this.hotRow ? new[] { o.HotTrackRowCellAppearance, o.HotTrackRowAppearance } : new Appearance[0];
			return appearances.Select(part).FirstOrDefault(c => !c.IsEmpty);
		}

		/// <summary>The hot header appearance for the hot header, else null.</summary>
		private Appearance HotHeaderAppearance(HeaderBase header)
		{
			return header == this.hotHeader ? this.displayLayout.Override.HotTrackHeaderAppearance : null;
		}

		/// <summary>The row selector's hot track back colour for the hot row, or Empty.</summary>
		private Color HotRowSelectorColor(UltraGridRow row)
		{
			return row == this.hotRow ? this.displayLayout.Override.HotTrackRowSelectorAppearance.BackColor : Color.Empty;
		}

		/// <summary>The summary value shown at the point: the one of the column there, else the line's last one left of it.</summary>
		private SummaryValue SummaryValueAt(Point point)
		{
			int y;
			List<SummaryValue> line = this.GetLineAt(point, out y) as List<SummaryValue>;
			if (line == null || line.Count == 0)
				return null;
			SummaryValue found = null;
			foreach (KeyValuePair<UltraGridColumn, Rectangle> bounds in this.GetCellBounds(line[0].ParentRows.Band, y))
				if (bounds.Value.Left <= point.X)
					found = line.Find(v => v.ShownColumn == bounds.Key) ?? found;
			return found;
		}

		/// <summary>The tip of the tool tip item under the point, else the ToolTipText of the header, summary, cell or row there, or null.</summary>
		private string ToolTipTextAt(Point point)
		{
			// An element under the mouse that a handler gave a tool tip item takes its tip from the item.
			UIElement itemElement = this.elementsUnderMouse.LastOrDefault(e => e.ToolTipItem != null);
			if (itemElement != null)
			{
				ToolTipInfo info = itemElement.ToolTipItem.GetToolTipInfo(point, itemElement, null, new ToolTipInfo());
				return info == null || string.IsNullOrEmpty(info.ToolTipText) ? null : info.ToolTipText;
			}
			ColumnHeader header = this.HeaderAt(point) as ColumnHeader;
			if (header != null)
				return string.IsNullOrEmpty(header.ToolTipText) ? null : header.ToolTipText;
			SummaryValue summary = this.SummaryValueAt(point);
			if (summary != null)
				return !string.IsNullOrEmpty(summary.ToolTipText) ? summary.ToolTipText : string.IsNullOrEmpty(summary.SummarySettings.ToolTipText) ? null : summary.SummarySettings.ToolTipText;
			UltraGridCell cell = this.GetCellFromPoint(point);
			if (cell != null && !string.IsNullOrEmpty(cell.ToolTipText))
				return cell.ToolTipText;
			int y;
			UltraGridRow row = this.GetLineAt(point, out y) as UltraGridRow;
			return row == null || string.IsNullOrEmpty(row.ToolTipText) ? null : row.ToolTipText;
		}
	}
}
