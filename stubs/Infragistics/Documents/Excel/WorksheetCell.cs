// Stand-in for the vendor control library (not its code): a worksheet cell holding a value.
namespace Infragistics.Documents.Excel
{
	public class WorksheetCell
	{
		private object value;

		/// <summary>The value set; for a cell with a formula, the formula's calculated value.</summary>
		public object Value
		{
			get { return this.Formula != null ? Formula.Calculate(this) : this.value; }
			set
			{
				this.value = value;
				this.Formula = null;
			}
		}

		/// <summary>The row the cell belongs to.</summary>
		internal WorksheetRow Row { get; set; }

		public int ColumnIndex { get; internal set; }

		/// <summary>The index of the cell's row.</summary>
		public int RowIndex
		{
			get { return this.Row.Index; }
		}

		/// <summary>The formula applied to the cell (null for a plain value).</summary>
		public Formula Formula { get; private set; }

		/// <summary>Gives the cell the formula, in the reference mode of the cell's workbook.</summary>
		public void ApplyFormula(string value)
		{
			Workbook workbook = this.Row.Worksheet.Workbook;
			this.Formula = Formula.Parse(value, workbook != null ? workbook.CellReferenceMode : CellReferenceMode.A1);
		}

		private WorksheetCellFormat cellFormat;

		/// <summary>The cell's own format (its fill).</summary>
		public IWorksheetCellFormat CellFormat
		{
			get { return this.cellFormat ?? (this.cellFormat = new WorksheetCellFormat()); }
		}

		/// <summary>The fill set on the cell's format, or null.</summary>
		internal CellFill Fill
		{
			get { return this.cellFormat != null ? this.cellFormat.Fill : null; }
		}

		/// <summary>The Excel number format set on the cell's format, or null.</summary>
		internal string FormatString
		{
			get { return this.cellFormat != null ? this.cellFormat.FormatString : null; }
		}

		public string GetText()
		{
			return this.Value == null ? string.Empty : this.Value.ToString();
		}
	}
}
