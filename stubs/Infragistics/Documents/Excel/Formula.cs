// Stand-in for the vendor control library (not its code): a worksheet formula; ClosedXML parses and calculates it.
using System;
using ClosedXML.Excel;

namespace Infragistics.Documents.Excel
{
	/// <summary>
	/// The formula text in A1 or R1C1 references. ClosedXML's calculation engine checks the text (TryParse) and
	/// calculates the formula of a cell over the values of the cell's workbook.
	/// </summary>
	public class Formula
	{
		private readonly string text;
		private readonly CellReferenceMode cellReferenceMode;

		private Formula(string text, CellReferenceMode cellReferenceMode)
		{
			this.text = text;
			this.cellReferenceMode = cellReferenceMode;
		}

		/// <summary>Parses the text ("=..." in the reference mode); a text without the "=" or one the engine cannot read gives the exception instead.</summary>
		public static bool TryParse(string value, CellReferenceMode cellReferenceMode, WorkbookFormat format, out Formula formula, out FormulaParseException exception)
		{
			formula = null;
			exception = null;
			// A formula starts with "=": anything else (an empty text too) is no formula.
			if (value == null || !value.TrimStart().StartsWith("=", StringComparison.Ordinal))
			{
				exception = new FormulaParseException("A formula must start with an equal sign (=).", null);
				return false;
			}
			try
			{
				using (XLWorkbook workbook = new XLWorkbook())
				{
					IXLCell cell = workbook.AddWorksheet("Sheet1").Cell(2, 2);
					SetFormula(cell, value, cellReferenceMode);
					XLCellValue ignored = cell.Value;
				}
			}
			catch (ClosedXML.Excel.CalcEngine.ExpressionParseException e)
			{
				exception = new FormulaParseException(e.Message, e);
				return false;
			}
			catch (ClosedXML.Parser.ParsingException e)
			{
				// R1C1 text is read by the parser directly, which throws its own exception.
				exception = new FormulaParseException(e.Message, e);
				return false;
			}
			catch (InvalidOperationException)
			{
				// The text parsed; only its trial calculation on the blank scratch sheet failed (e.g. a cycle).
			}
			formula = new Formula(value, cellReferenceMode);
			return true;
		}

		public static Formula Parse(string value, CellReferenceMode cellReferenceMode)
		{
			Formula formula;
			FormulaParseException exception;
			if (!TryParse(value, cellReferenceMode, WorkbookFormat.Excel2007, out formula, out exception))
				throw exception;
			return formula;
		}

		/// <summary>The text as given.</summary>
		public override string ToString()
		{
			return this.text;
		}

		private static void SetFormula(IXLCell cell, string text, CellReferenceMode cellReferenceMode)
		{
			string formula = (text ?? string.Empty).Trim();
			if (formula.StartsWith("=", StringComparison.Ordinal))
				formula = formula.Substring(1);
			if (cellReferenceMode == CellReferenceMode.R1C1)
				cell.FormulaR1C1 = formula;
			else
				cell.FormulaA1 = formula;
		}

		/// <summary>The value of the cell's formula: the cells of the cell's workbook go into a ClosedXML workbook (formulas as formulas, in the workbook's reference mode) and the engine calculates the cell.</summary>
		internal static object Calculate(WorksheetCell target)
		{
			Worksheet targetSheet = target.Row.Worksheet;
			Workbook workbook = targetSheet.Workbook;
			using (XLWorkbook xl = new XLWorkbook())
			{
				IXLCell result = null;
				System.Collections.Generic.List<IXLCell> formulas = new System.Collections.Generic.List<IXLCell>();
				foreach (Worksheet worksheet in workbook != null ? (System.Collections.Generic.IEnumerable<Worksheet>)workbook.Worksheets : new[] { targetSheet })
				{
					IXLWorksheet sheet = xl.AddWorksheet(worksheet.Name);
					foreach (WorksheetRow row in worksheet.Rows)
						foreach (System.Collections.Generic.KeyValuePair<int, WorksheetCell> entry in row.Cells.Entries)
						{
							IXLCell cell = sheet.Cell(row.Index + 1, entry.Key + 1);
							if (entry.Value.Formula != null)
							{
								SetFormula(cell, entry.Value.Formula.text, entry.Value.Formula.cellReferenceMode);
								formulas.Add(cell);
							}
							else
								cell.Value = ToCellValue(entry.Value.Value);
							if (entry.Value == target)
								result = cell;
						}
				}
				try
				{
					return FromCellValue(result.Value);
				}
				catch (InvalidOperationException)
				{
					// A circular reference: like Excel without iterative calculation, the cell gives 0; with it, the formulas are iterated.
					if (workbook == null || !workbook.IterativeCalculationsEnabled)
						return 0.0;
					return FromCellValue(Iterate(formulas, result));
				}
			}
		}

		/// <summary>Excel's iterative calculation, with a workbook's default limits: the formulas start blank and each pass calculates every formula
		/// over the values of the last pass, until a pass changes no value by more than 0.001, or after 100 passes.</summary>
		private static XLCellValue Iterate(System.Collections.Generic.List<IXLCell> formulas, IXLCell target)
		{
			string[] texts = new string[formulas.Count];
			for (int i = 0; i < formulas.Count; i++)
			{
				texts[i] = formulas[i].FormulaA1;
				formulas[i].Value = Blank.Value;
			}
			for (int pass = 0; pass < 100; pass++)
			{
				XLCellValue[] values = new XLCellValue[formulas.Count];
				for (int i = 0; i < formulas.Count; i++)
					values[i] = formulas[i].Worksheet.Evaluate(texts[i], formulas[i].Address.ToString());
				double change = 0;
				for (int i = 0; i < formulas.Count; i++)
				{
					XLCellValue last = formulas[i].Value;
					if (values[i].IsNumber && last.IsNumber)
						change = Math.Max(change, Math.Abs(values[i].GetNumber() - last.GetNumber()));
					else if (values[i].ToString() != last.ToString())
						change = double.PositiveInfinity;
					formulas[i].Value = values[i];
				}
				if (change <= 0.001)
					break;
			}
			return target.Value;
		}

		private static XLCellValue ToCellValue(object value)
		{
			if (value == null || value is DBNull)
				return Blank.Value;
			if (value is string)
				return (string)value;
			if (value is bool)
				return (bool)value;
			if (value is DateTime)
				return (DateTime)value;
			if (value is IConvertible && !(value is char))
				return Convert.ToDouble(value, System.Globalization.CultureInfo.InvariantCulture);
			return value.ToString();
		}

		/// <summary>A number as a double, a text, a true/false, a date; an error as its text (e.g. "#DIV/0!"); blank as null.</summary>
		private static object FromCellValue(XLCellValue value)
		{
			if (value.IsBlank)
				return null;
			if (value.IsNumber)
				return value.GetNumber();
			if (value.IsBoolean)
				return value.GetBoolean();
			if (value.IsDateTime)
				return value.GetDateTime();
			if (value.IsError)
				return value.ToString();
			return value.GetText();
		}
	}
}
