// Stand-in for the vendor control library (not its code): a named worksheet of rows.
namespace Infragistics.Documents.Excel
{
	public class Worksheet
	{
		private readonly WorksheetRowCollection rows = new WorksheetRowCollection();

		internal Worksheet(string name)
		{
			this.Name = name;
			this.rows.Worksheet = this;
		}

		public string Name { get; set; }

		private WorksheetShapeCollection shapes;

		/// <summary>The shapes (charts) placed on the worksheet.</summary>
		public WorksheetShapeCollection Shapes
		{
			get { return this.shapes ?? (this.shapes = new WorksheetShapeCollection { Worksheet = this }); }
		}

		public WorksheetRowCollection Rows
		{
			get { return this.rows; }
		}

		/// <summary>The cell at an A1 address such as C2.</summary>
		public WorksheetCell GetCell(string address)
		{
			int row, column;
			WorksheetRegion.ParseCellAddress(address, out row, out column);
			return this.rows[row].Cells[column];
		}

		/// <summary>The region of an A1 address such as A2:B3 (or of one cell).</summary>
		public WorksheetRegion GetRegion(string address)
		{
			string[] corners = address.Split(':');
			int firstRow, firstColumn, lastRow, lastColumn;
			WorksheetRegion.ParseCellAddress(corners[0], out firstRow, out firstColumn);
			WorksheetRegion.ParseCellAddress(corners[corners.Length - 1], out lastRow, out lastColumn);
			return new WorksheetRegion(this, firstRow, firstColumn, lastRow, lastColumn);
		}

		/// <summary>The default column width in 256ths of the width of a '0' of the default font (Excel's column width unit); 0: Excel's default.</summary>
		public double DefaultColumnWidth { get; set; }

		/// <summary>A width in pixels is the pixels less 5 of padding, over the 7-pixel '0' of the default font (11 point Calibri).</summary>
		public void SetDefaultColumnWidth(double value, WorksheetColumnWidthUnit units)
		{
			this.DefaultColumnWidth = System.Math.Round((value - 5) / 7 * 256);
		}

		private Infragistics.Documents.Excel.Sorting.WorksheetSortSettings sortSettings;
		private readonly Infragistics.Documents.Excel.Filtering.WorksheetFilterSettings filterSettings = new Infragistics.Documents.Excel.Filtering.WorksheetFilterSettings();

		/// <summary>The workbook the worksheet belongs to.</summary>
		public Workbook Workbook { get; internal set; }

		public Infragistics.Documents.Excel.Sorting.WorksheetSortSettings SortSettings
		{
			get { return this.sortSettings ?? (this.sortSettings = new Infragistics.Documents.Excel.Sorting.WorksheetSortSettings(this)); }
		}

		public Infragistics.Documents.Excel.Filtering.WorksheetFilterSettings FilterSettings
		{
			get { return this.filterSettings; }
		}

		/// <summary>No conditional formats are kept here.</summary>
		internal Infragistics.Documents.Excel.ConditionalFormatting.CellConditionalFormat GetCellConditionalFormat(int rowIndex, short columnIndex)
		{
			return null;
		}

		/// <summary>Cells keep no formats here: every cell has the default format.</summary>
		internal WorksheetCellFormatData GetCellFormatElementReadOnly(WorksheetRow row, short columnIndex)
		{
			return new WorksheetCellFormatData();
		}

		public WorksheetDisplayOptions DisplayOptions { get; } = new WorksheetDisplayOptions();
		public WorksheetTableCollection Tables { get; } = new WorksheetTableCollection();
		public DataValidationRuleCollection DataValidationRules { get; } = new DataValidationRuleCollection();
	}
}
