// Stand-in for the vendor control library (not its code): an Excel workbook: named worksheets of rows of cells.
using System;

namespace Infragistics.Documents.Excel
{
	public class Workbook
	{
		private readonly WorksheetCollection worksheets = new WorksheetCollection();

		public WorksheetCollection Worksheets
		{
			get { return this.worksheets; }
		}

		/// <summary>No workbook reader is wired to this stand-in yet.</summary>
		public static Workbook Load(string fileName)
		{
			throw new NotSupportedException("Loading workbook files is not available in this build: " + fileName);
		}

		public Workbook()
			: this(WorkbookFormat.Excel2007)
		{
		}

		public Workbook(WorkbookFormat format)
		{
			this.worksheets.Workbook = this;
			this.CurrentFormat = format;
		}

		public WorkbookFormat CurrentFormat { get; private set; }
		public CellReferenceMode CellReferenceMode { get; set; } = CellReferenceMode.A1;

		/// <summary>Kept as set (the calculation engine does not iterate circular references).</summary>
		public bool IterativeCalculationsEnabled { get; set; }
		public NamedReferenceCollection NamedReferences { get; } = new NamedReferenceCollection();

		/// <summary>The number of columns a worksheet has in the workbook's format.</summary>
		public int MaxColumnCount
		{
			get { return this.CurrentFormat == WorkbookFormat.Excel97To2003 ? 256 : 16384; }
		}

		/// <summary>Writes the workbook to the file (see Save(Stream)).</summary>
		public void Save(string fileName)
		{
			using (System.IO.FileStream stream = new System.IO.FileStream(fileName, System.IO.FileMode.Create, System.IO.FileAccess.Write))
				this.Save(stream);
		}

		/// <summary>ClosedXML writes the workbook: worksheets with their values, visibility and list validations, and the named references. Both formats are written as an Office Open XML workbook (no package here writes the older binary format).</summary>
		public void Save(System.IO.Stream stream)
		{
			using (ClosedXML.Excel.XLWorkbook xl = new ClosedXML.Excel.XLWorkbook())
			{
				foreach (Worksheet worksheet in this.worksheets)
				{
					ClosedXML.Excel.IXLWorksheet sheet = xl.AddWorksheet(worksheet.Name);
					foreach (WorksheetRow row in worksheet.Rows)
						foreach (System.Collections.Generic.KeyValuePair<int, WorksheetCell> cell in row.Cells.Entries)
							sheet.Cell(row.Index + 1, cell.Key + 1).Value = ToCellValue(cell.Value.Value);
					foreach (System.Collections.Generic.KeyValuePair<ListDataValidationRule, WorksheetRegion> rule in worksheet.DataValidationRules)
					{
						ClosedXML.Excel.IXLDataValidation validation = sheet.Range(rule.Value.ToString(CellReferenceMode.A1, false)).CreateDataValidation();
						validation.List((rule.Key.ValuesFormula ?? string.Empty).TrimStart('='));
						validation.ShowErrorMessage = rule.Key.ShowErrorMessageForInvalidValue;
					}
				}
				foreach (Worksheet worksheet in this.worksheets)
					if (worksheet.DisplayOptions.Visibility == WorksheetVisibility.Hidden)
						xl.Worksheet(worksheet.Name).Visibility = ClosedXML.Excel.XLWorksheetVisibility.Hidden;
				foreach (NamedReference reference in this.NamedReferences)
					xl.DefinedNames.Add(reference.Name, reference.Formula.TrimStart('='));
				if (xl.Worksheets.Count == 0)
					xl.AddWorksheet("Sheet1");
				xl.SaveAs(stream);
			}
		}

		private static ClosedXML.Excel.XLCellValue ToCellValue(object value)
		{
			if (value == null || value is DBNull)
				return ClosedXML.Excel.Blank.Value;
			if (value is string)
				return (string)value;
			if (value is bool)
				return (bool)value;
			if (value is DateTime)
				return (DateTime)value;
			if (value is TimeSpan)
				return (TimeSpan)value;
			if (value is byte || value is sbyte || value is short || value is ushort || value is int || value is uint || value is long || value is ulong || value is float || value is double || value is decimal)
				return Convert.ToDouble(value);
			return value.ToString();
		}
	}
}
