// Stand-in for the vendor control library (not its code): the print document of a grid.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Drawing.Printing;

namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridPrintDocument : Infragistics.Win.Printing.UltraPrintDocument
	{
		public UltraGridPrintDocument()
		{
		}

		public UltraGridPrintDocument(IContainer container)
		{
			if (container != null)
				container.Add(this);
		}

		public UltraGrid Grid { get; set; }

		private LogicalPageLayoutInfo pageLayout;
		/// <summary>The rows printed (PrintedRows), the first one of the page being printed, and which of the pages across the columns' width it is.</summary>
		private List<UltraGridRow> printedRows;
		private int pageStart;
		private int pageAcross;

		/// <summary>Raises the grid's InitializePrint (a cancel stops the printing) with this document and a fresh page layout.</summary>
		protected override void OnBeginPrint(PrintEventArgs e)
		{
			base.OnBeginPrint(e);
			this.pageLayout = new LogicalPageLayoutInfo();
			this.printedRows = new List<UltraGridRow>();
			this.pageStart = 0;
			this.pageAcross = 0;
			if (this.Grid == null)
				return;
			CancelablePrintEventArgs args = new CancelablePrintEventArgs { DefaultLogicalPageLayoutInfo = this.pageLayout, PrintDocument = this };
			this.Grid.OnInitializePrint(args);
			e.Cancel = args.Cancel;
			AddPrintedRows(this.Grid.Rows, this.printedRows);
		}

		/// <summary>The rows printed, top to bottom: each shown row of the top band, and under an expanded group-by row its rows.</summary>
		private static void AddPrintedRows(RowsCollection rows, List<UltraGridRow> printed)
		{
			foreach (UltraGridRow row in rows)
				if (!row.HiddenResolved)
				{
					printed.Add(row);
					if (row.IsGroupByRow && row.Expanded)
						AddPrintedRows(((UltraGridGroupByRow)row).Rows, printed);
				}
		}

		/// <summary>A plain page: the page header in its appearance, the column captions, then the printed rows, a line each (a group-by row its description,
		/// a row of a band showing previews its preview text under it), as many as fit, up to a row that StartsNewPrintedPage; the shown columns in their shown order, as wide as on screen,
		/// narrowed in proportion where wider than FitWidthToPages pages (one where unset); each page across shows its part of that width.</summary>
		protected override void OnPrintPage(PrintPageEventArgs e)
		{
			base.OnPrintPage(e);
			System.Drawing.Rectangle bounds = e.MarginBounds;
			float y = bounds.Top;
			using (System.Drawing.Font font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 9f))
			{
				if (this.pageLayout != null && !string.IsNullOrEmpty(this.pageLayout.PageHeader))
					y += this.DrawPageHeader(e.Graphics, font, bounds);
				RowsCollection rows = this.Grid == null ? null : this.Grid.Rows;
				int count = this.printedRows == null ? 0 : this.printedRows.Count;
				List<UltraGridColumn> columns = rows == null ? new List<UltraGridColumn>() : UltraGridCardArea.ShownColumns(rows.Band);
				int width = columns.Sum(c => c.Width);
				int fit = this.pageLayout == null ? 1 : System.Math.Max(1, this.pageLayout.FitWidthToPages);
				float scale = System.Math.Min(1f, fit * bounds.Width / (float)System.Math.Max(1, width));
				int across = System.Math.Max(1, (int)System.Math.Ceiling(width * scale / bounds.Width - 0.01f));
				float left = bounds.Left - this.pageAcross * bounds.Width;
				System.Drawing.Drawing2D.GraphicsState state = e.Graphics.Save();
				e.Graphics.IntersectClip(bounds);
				DrawLine(e.Graphics, font, columns, c => c.Header.Caption, left, y, scale);
				y += font.Height;
				e.Graphics.DrawLine(System.Drawing.Pens.Black, left, y, left + width * scale, y);
				int next = this.pageStart;
				while (next < count)
				{
					UltraGridRow row = this.printedRows[next];
					string preview = row.Band.AutoPreviewEnabled && !row.IsGroupByRow ? UltraGrid.AutoPreviewText(row) : string.Empty;
					if (y + font.Height * (preview.Length > 0 ? 2 : 1) > bounds.Bottom || (next > this.pageStart && row.StartsNewPrintedPage))
						break;
					next++;
					if (row.IsGroupByRow)
					{
						UltraGridGroupByRow group = (UltraGridGroupByRow)row;
						e.Graphics.FillRectangle(System.Drawing.SystemBrushes.Control, left, y + 1, width * scale, font.Height - 1);
						e.Graphics.DrawString((row.Expanded ? "- " : "+ ") + group.DescriptionWithSummaries, font, System.Drawing.Brushes.Black, left + group.Level * 16, y);
					}
					else
						DrawLine(e.Graphics, font, columns, c => row.Cells[c].Text, left, y, scale);
					y += font.Height;
					if (preview.Length > 0)
					{
						Appearance look = row.PreviewAppearance;
						if (!look.BackColor.IsEmpty)
							using (System.Drawing.Brush back = new System.Drawing.SolidBrush(look.BackColor))
								e.Graphics.FillRectangle(back, left, y, width * scale, font.Height);
						using (System.Drawing.Brush fore = new System.Drawing.SolidBrush(look.ForeColor.IsEmpty ? System.Drawing.Color.Black : look.ForeColor))
							e.Graphics.DrawString(preview, font, fore, left + 16, y);
						y += font.Height;
					}
				}
				e.Graphics.Restore(state);
				// The next page shows the same rows' next part across, else the rows after them.
				if (++this.pageAcross >= across)
				{
					this.pageAcross = 0;
					this.pageStart = next;
				}
				e.HasMorePages = this.pageStart < count || this.pageAcross > 0;
			}
		}

		/// <summary>Draws the page header in the page's width, PageHeaderHeight high (at least a text line), in its appearance: background and image,
		/// font, fore colour, horizontal alignment; returns its height.</summary>
		private float DrawPageHeader(System.Drawing.Graphics graphics, System.Drawing.Font font, System.Drawing.Rectangle bounds)
		{
			Appearance look = this.pageLayout.PageHeaderAppearance ?? new Appearance();
			using (System.Drawing.Font own = AppearancePainting.CreateFont(font, look.FontData))
			{
				System.Drawing.Font shown = own ?? font;
				System.Drawing.Rectangle header = new System.Drawing.Rectangle(bounds.Left, bounds.Top, bounds.Width, System.Math.Max(this.pageLayout.PageHeaderHeight, shown.Height));
				AppearancePainting.FillBackground(graphics, header, look);
				System.Drawing.StringAlignment align = look.TextHAlign == HAlign.Center ? System.Drawing.StringAlignment.Center : look.TextHAlign == HAlign.Right ? System.Drawing.StringAlignment.Far : System.Drawing.StringAlignment.Near;
				using (System.Drawing.StringFormat format = new System.Drawing.StringFormat { Alignment = align, LineAlignment = System.Drawing.StringAlignment.Center })
				using (System.Drawing.Brush fore = new System.Drawing.SolidBrush(look.ForeColor.IsEmpty ? System.Drawing.Color.Black : look.ForeColor))
					graphics.DrawString(this.pageLayout.PageHeader, shown, fore, header, format);
				return header.Height;
			}
		}

		/// <summary>Draws a line of texts, one a column, each cut at its column's right.</summary>
		private static void DrawLine(System.Drawing.Graphics graphics, System.Drawing.Font font, List<UltraGridColumn> columns, Func<UltraGridColumn, string> text, float x, float y, float scale)
		{
			using (System.Drawing.StringFormat format = new System.Drawing.StringFormat(System.Drawing.StringFormatFlags.NoWrap) { Trimming = System.Drawing.StringTrimming.EllipsisCharacter })
				foreach (UltraGridColumn column in columns)
				{
					graphics.DrawString(text(column), font, System.Drawing.Brushes.Black, new System.Drawing.RectangleF(x, y, System.Math.Max(1, column.Width * scale - 4), font.Height), format);
					x += column.Width * scale;
				}
		}
	}
}
