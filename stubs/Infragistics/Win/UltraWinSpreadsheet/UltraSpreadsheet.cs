// Stand-in for the vendor control library (not its code): the spreadsheet control. It draws the first
// worksheet's cells as a plain grid with column letters and row numbers, and redraws when a sort moves them;
// the mouse wheel scrolls the rows, a horizontal bar the columns.
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Controls.Grids;
using Infragistics.Documents.Excel;

namespace Infragistics.Win.UltraWinSpreadsheet
{
	public class UltraSpreadsheet : UltraControlBase
	{
		private Spreadsheet implementation;

		// The platform-neutral spreadsheet; it starts with a workbook of one worksheet.
		internal Spreadsheet Implementation
		{
			get
			{
				if (this.implementation == null)
				{
					Workbook workbook = new Workbook();
					workbook.Worksheets.Add("Sheet1");
					this.implementation = new Spreadsheet(workbook);
				}
				return this.implementation;
			}
		}

		private const int HeaderHeight = 20, RowHeight = 20, RowHeaderWidth = 40, ColumnWidth = 80;
		private int firstRow;
		private readonly HScrollBar columnScrollBar = new HScrollBar { Dock = DockStyle.Bottom, Visible = false };

		public UltraSpreadsheet()
		{
			this.SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint, true);
			this.BackColor = SystemColors.Window;
			this.columnScrollBar.ValueChanged += (sender, e) => this.Invalidate();
			this.Controls.Add(this.columnScrollBar);
		}

		/// <summary>The horizontal bar shows where the sheet's used columns reach past the control's width; its value is the first column shown.</summary>
		private void UpdateColumnScrollBar()
		{
			Worksheet sheet = this.Workbook.Worksheets.Count > 0 ? this.Workbook.Worksheets[0] : null;
			int used = sheet == null ? 0 : sheet.Rows.SelectMany(row => row.Cells.Entries).Select(entry => entry.Key + 1).DefaultIfEmpty(0).Max();
			int shown = Math.Max(1, (this.ClientSize.Width - RowHeaderWidth) / ColumnWidthOf(sheet));
			this.columnScrollBar.Maximum = Math.Max(0, used - 1);
			this.columnScrollBar.LargeChange = shown;
			this.columnScrollBar.Visible = used > shown;
			if (!this.columnScrollBar.Visible)
				this.columnScrollBar.Value = 0;
		}

		protected override void OnResize(EventArgs e)
		{
			base.OnResize(e);
			this.UpdateColumnScrollBar();
		}

		public Workbook Workbook
		{
			get { return this.Implementation.Workbook; }
			set
			{
				this.Implementation.Workbook = value;
				if (value != null && value.Worksheets.Count > 0)
				{
					// A sort moves the cells' values: show them again once it has run.
					Infragistics.Documents.Excel.Sorting.SortConditionCollection<Infragistics.Documents.Excel.Sorting.RelativeIndex> conditions = value.Worksheets[0].SortSettings.SortConditions;
					Action sort = conditions.Changed;
					conditions.Changed = () => { if (sort != null) sort(); this.Invalidate(); };
				}
				this.UpdateColumnScrollBar();
				this.Invalidate();
			}
		}

		/// <summary>A column's width in pixels: the sheet's DefaultColumnWidth (in 256ths of a character, 7 pixels each, plus 5) where set.</summary>
		private static int ColumnWidthOf(Worksheet sheet)
		{
			return sheet != null && sheet.DefaultColumnWidth > 0 ? (int)Math.Round(sheet.DefaultColumnWidth / 256 * 7 + 5) : ColumnWidth;
		}

		/// <summary>A row's height in pixels: its Height (in twips, 15 a pixel) where set.</summary>
		private static int RowHeightOf(WorksheetRow row)
		{
			return row != null && row.Height >= 0 ? Math.Max(1, row.Height / 15) : RowHeight;
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			Graphics g = e.Graphics;
			Worksheet sheet = this.Workbook.Worksheets.Count > 0 ? this.Workbook.Worksheets[0] : null;
			int columnWidth = ColumnWidthOf(sheet);
			int columns = (this.ClientSize.Width - RowHeaderWidth) / columnWidth + 1;
			g.FillRectangle(SystemBrushes.Control, 0, 0, this.ClientSize.Width, HeaderHeight);
			g.FillRectangle(SystemBrushes.Control, 0, 0, RowHeaderWidth, this.ClientSize.Height);
			for (int c = 0; c < columns; c++)
			{
				Rectangle header = new Rectangle(RowHeaderWidth + c * columnWidth, 0, columnWidth, HeaderHeight);
				g.DrawRectangle(SystemPens.ControlDark, header);
				TextRenderer.DrawText(g, WorksheetRegion.ColumnName(this.columnScrollBar.Value + c), this.Font, header, SystemColors.ControlText);
			}
			for (int y = HeaderHeight, rowIndex = this.firstRow; y < this.ClientSize.Height; rowIndex++)
			{
				WorksheetRow row = sheet != null ? sheet.Rows.GetIfCreated(rowIndex) : null;
				int rowHeight = RowHeightOf(row);
				Rectangle header = new Rectangle(0, y, RowHeaderWidth, rowHeight);
				g.DrawRectangle(SystemPens.ControlDark, header);
				TextRenderer.DrawText(g, (rowIndex + 1).ToString(), this.Font, header, SystemColors.ControlText);
				for (int c = 0; c < columns; c++)
				{
					Rectangle cell = new Rectangle(RowHeaderWidth + c * columnWidth, y, columnWidth, rowHeight);
					g.DrawRectangle(SystemPens.ControlLight, cell);
					WorksheetCell worksheetCell = row == null ? null : row.Cells.GetIfCreated(this.columnScrollBar.Value + c);
					if (worksheetCell == null)
						continue;
					object value = worksheetCell.Value;
					TextFormatFlags align = value is string || value == null ? TextFormatFlags.Left : TextFormatFlags.Right;
					cell.Inflate(-2, 0);
					TextRenderer.DrawText(g, worksheetCell.GetText(), this.Font, cell, this.ForeColor, align | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
				}
				y += rowHeight;
			}
		}

		protected override void OnMouseWheel(MouseEventArgs e)
		{
			base.OnMouseWheel(e);
			this.firstRow = Math.Max(0, this.firstRow - e.Delta / 40);
			this.Invalidate();
		}

		/// <summary>The adapter that lets the spreadsheet show charts, as set.</summary>
		public SpreadsheetChartAdapter ChartAdapter { get; set; }

		// Font metrics are measured on demand here, so there is nothing cached to drop.
		internal void DirtyFontMetrics()
		{
		}

		internal void SafeDirtyChildElements(bool invalidate)
		{
			if (invalidate)
				this.Invalidate();
		}
	}
}
