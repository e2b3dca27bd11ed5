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
		private int nextRow;

		/// <summary>Raises the grid's InitializePrint (a cancel stops the printing) with this document and a fresh page layout.</summary>
		protected override void OnBeginPrint(PrintEventArgs e)
		{
			base.OnBeginPrint(e);
			this.pageLayout = new LogicalPageLayoutInfo();
			this.nextRow = 0;
			if (this.Grid == null)
				return;
			CancelablePrintEventArgs args = new CancelablePrintEventArgs { DefaultLogicalPageLayoutInfo = this.pageLayout, PrintDocument = this };
			this.Grid.OnInitializePrint(args);
			e.Cancel = args.Cancel;
		}

		/// <summary>A plain page: the page header, the column captions, then the top rows, a line each, as many as fit; the shown columns in their shown order,
		/// as wide as on screen (narrowed in proportion where they are wider than the page).</summary>
		protected override void OnPrintPage(PrintPageEventArgs e)
		{
			base.OnPrintPage(e);
			System.Drawing.Rectangle bounds = e.MarginBounds;
			float y = bounds.Top;
			using (System.Drawing.Font font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 9f))
			{
				if (this.pageLayout != null && !string.IsNullOrEmpty(this.pageLayout.PageHeader))
				{
					e.Graphics.DrawString(this.pageLayout.PageHeader, font, System.Drawing.Brushes.Black, bounds.Left, y);
					y += System.Math.Max(this.pageLayout.PageHeaderHeight, font.Height);
				}
				RowsCollection rows = this.Grid == null ? null : this.Grid.Rows;
				int count = rows == null ? 0 : rows.Count;
				List<UltraGridColumn> columns = rows == null ? new List<UltraGridColumn>() : UltraGridCardArea.ShownColumns(rows.Band);
				int width = columns.Sum(c => c.Width);
				float scale = System.Math.Min(1f, bounds.Width / (float)System.Math.Max(1, width));
				DrawLine(e.Graphics, font, columns, c => c.Header.Caption, bounds.Left, y, scale);
				y += font.Height;
				e.Graphics.DrawLine(System.Drawing.Pens.Black, bounds.Left, y, bounds.Left + width * scale, y);
				while (this.nextRow < count && y + font.Height <= bounds.Bottom)
				{
					UltraGridRow row = rows[this.nextRow++];
					DrawLine(e.Graphics, font, columns, c => row.Cells[c].Text, bounds.Left, y, scale);
					y += font.Height;
				}
				e.HasMorePages = this.nextRow < count;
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
