// Stand-in for the vendor control library (not its code): the print document of a grid.
using System;
using System.ComponentModel;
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

		/// <summary>A plain page: the page header, then the top rows' cell texts, a line each, as many as fit.</summary>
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
				while (this.nextRow < count && y + font.Height <= bounds.Bottom)
				{
					UltraGridRow row = rows[this.nextRow++];
					System.Text.StringBuilder line = new System.Text.StringBuilder();
					foreach (UltraGridColumn column in row.Band.Columns)
						if (!column.Hidden)
							line.Append(row.Cells[column].Text).Append("   ");
					e.Graphics.DrawString(line.ToString(), font, System.Drawing.Brushes.Black, bounds.Left, y);
					y += font.Height;
				}
				e.HasMorePages = this.nextRow < count;
			}
		}
	}
}
