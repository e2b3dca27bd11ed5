// Stand-in for the vendor control library (not its code): band headers (the rest of the grid is in UltraGrid.cs). A band whose
// HeaderVisible is set shows a line above its column (and group) headers or its card area, across its columns, with its header's caption (the
// band's key until a caption is set), turned by its TextOrientation on as many lines as it needs. EditHeader finds a band or group header's place here to put its edit box over it. Where the layout's
// BandExpansionIndicators shows them, each child band under an expanded row has a line of its own with its caption and an expansion
// indicator that shows and hides the band's rows there (hidden at first).
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		private void AddBandHeaderLine(RowsCollection rows, List<object> lines)
		{
			if (!rows.Band.HeaderVisible)
				return;
			// A turned caption (the header's TextOrientation) takes as many lines as its turned text is high.
			BandHeaderLine line = new BandHeaderLine(rows);
			for (int count = this.CaptionLines(rows.Band.Header, 0, false); count > 0; count--)
				lines.Add(line);
		}

		/// <summary>The caption a band or group header shows: its caption, else its band's or group's key.</summary>
		private static string ShownCaption(HeaderBase header)
		{
			if (header.Caption != null)
				return header.Caption;
			if (header is GroupHeader)
				return ((GroupHeader)header).Group.Key;
			return header is BandHeader && header.Band != null ? header.Band.Key : null;
		}

		/// <summary>The span of the band's shown columns on the line at y (of its card area, in card view).</summary>
		private Rectangle BandHeaderBounds(UltraGridBand band, int y)
		{
			List<KeyValuePair<UltraGridColumn, Rectangle>> cells = band.CardView ? new List<KeyValuePair<UltraGridColumn, Rectangle>>() : this.GetCellBounds(band, y);
			if (cells.Count == 0)
				return new Rectangle(this.RowIndent(band), y, System.Math.Max(0, this.RowsAreaWidth - this.RowIndent(band)), this.LineHeight);
			return cells.Select(c => c.Value).Aggregate(Rectangle.Union);
		}

		private bool DrawBandHeaderLine(Graphics graphics, List<object> lines, int index, TextFormatFlags flags)
		{
			BandHeaderLine line = lines[index] as BandHeaderLine;
			if (line == null)
				return false;
			if (index > 0 && lines[index - 1] == line)
				return true;
			Rectangle r = this.BandHeaderBounds(line.Rows.Band, this.LineTop(index));
			r.Height = HeaderLineCount(lines, index) * this.LineHeight;
			graphics.FillRectangle(SystemBrushes.Control, r);
			graphics.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1);
			if (!TextOrientationInfo.Horizontal.Equals(line.Rows.Band.Header.TextOrientationResolved))
				DrawTurnedCaption(graphics, line.Rows.Band.Header, this.Font, r, SystemColors.ControlText);
			else
				TextRenderer.DrawText(graphics, ShownCaption(line.Rows.Band.Header), this.Font, r, SystemColors.ControlText, (flags & ~TextFormatFlags.Left) | TextFormatFlags.HorizontalCenter);
			return true;
		}

		/// <summary>Where a band or group header shows (the first place, where its band shows several times), or null.</summary>
		private Rectangle? BandOrGroupHeaderRect(HeaderBase header)
		{
			List<object> lines = this.GetLines();
			for (int i = 0; i < lines.Count; i++)
			{
				BandHeaderLine bandLine = lines[i] as BandHeaderLine;
				if (bandLine != null && header is BandHeader && bandLine.Rows.Band == header.Band)
					return this.BandHeaderBounds(bandLine.Rows.Band, this.LineTop(i));
				GroupHeaderLine groupLine = lines[i] as GroupHeaderLine;
				if (groupLine != null && header is GroupHeader)
					foreach (KeyValuePair<UltraGridGroup, Rectangle> span in this.GetGroupBounds(groupLine.Rows.Band, this.LineTop(i)))
						if (span.Key.Header == header)
							return span.Value;
			}
			return null;
		}

		/// <summary>The child bands whose rows show under their parent rows (where the child bands have lines of their own).</summary>
		private readonly HashSet<RowsCollection> expandedChildBands = new HashSet<RowsCollection>();

		/// <summary>Adds the child band's own line where the layout shows band expansion indicators; whether the band's rows show.</summary>
		private bool AddChildBandLine(UltraGridRow row, RowsCollection childRows, List<object> lines)
		{
			if (this.displayLayout.BandExpansionIndicators != BandExpansionIndicators.Show || row.IsGroupByRow || childRows.Count == 0 || childRows.Band.HiddenResolved)
				return true;
			lines.Add(new ChildBandLine(childRows));
			return this.expandedChildBands.Contains(childRows);
		}

		private bool DrawChildBandLine(Graphics graphics, List<object> lines, int index, TextFormatFlags flags)
		{
			ChildBandLine line = lines[index] as ChildBandLine;
			if (line == null)
				return false;
			int y = this.LineTop(index), indent = this.RowIndent(line.Rows.Band);
			DrawExpansionIndicator(graphics, new Rectangle(indent - BandIndent + 3, y + (this.LineHeight - 9) / 2, 9, 9), this.expandedChildBands.Contains(line.Rows));
			TextRenderer.DrawText(graphics, ShownCaption(line.Rows.Band.Header), this.Font, new Rectangle(indent + 3, y, System.Math.Max(0, this.RowsAreaWidth - indent - 3), this.LineHeight), SystemColors.ControlText, flags);
			return true;
		}

		/// <summary>A left press on a child band line's expansion indicator shows or hides the band's rows.</summary>
		private bool OnChildBandLineMouseDown(Point point)
		{
			int y;
			ChildBandLine line = this.GetLineAt(point, out y) as ChildBandLine;
			if (line == null || point.X >= this.RowIndent(line.Rows.Band) || point.X < this.RowIndent(line.Rows.Band) - BandIndent)
				return false;
			this.EndCellEdit(true);
			if (!this.expandedChildBands.Remove(line.Rows))
				this.expandedChildBands.Add(line.Rows);
			this.Invalidate();
			return true;
		}

		/// <summary>The line of a child band under its parent row.</summary>
		private sealed class ChildBandLine : RowsLine
		{
			internal ChildBandLine(RowsCollection rows)
				: base(rows)
			{
			}
		}

		/// <summary>The line of a band's header above its column headers.</summary>
		private sealed class BandHeaderLine : RowsLine
		{
			internal BandHeaderLine(RowsCollection rows)
				: base(rows)
			{
			}
		}
	}
}
