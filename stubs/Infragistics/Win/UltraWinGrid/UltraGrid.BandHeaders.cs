// Stand-in for the vendor control library (not its code): band headers (the rest of the grid is in UltraGrid.cs). A band whose
// HeaderVisible is set shows a line above its column (and group) headers or its card area, across its columns, with its header's caption (the
// band's key until a caption is set). EditHeader finds a band or group header's place here to put its edit box over it.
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
			if (rows.Band.HeaderVisible)
				lines.Add(new BandHeaderLine(rows));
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
			Rectangle r = this.BandHeaderBounds(line.Rows.Band, this.LineTop(index));
			graphics.FillRectangle(SystemBrushes.Control, r);
			graphics.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1);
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
