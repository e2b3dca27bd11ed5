// Stand-in for the vendor control library (not its code): a worksheet formula; ClosedXML parses and calculates it.
using System;
using System.Text.RegularExpressions;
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

		// The references of a formula text (texts, quoted sheet names and bracketed names are skipped): cells, columns and rows,
		// in A1 (XFD1, $A$70000, A:IV, 1:65536) and in R1C1 (R70000C1, RC[-1], R[2], C300).
		private static readonly Regex A1References = new Regex(@"""(?:[^""]|"""")*""|'(?:[^']|'')*'|\[[^\]]*\]|(?<![\w.$])(?:\$?(?<column>[A-Z]{1,3})\$?(?<row>\d+)|\$?(?<column>[A-Z]{1,3}):\$?(?<column>[A-Z]{1,3})|\$?(?<row>\d+):\$?(?<row>\d+))(?![\w.(])", RegexOptions.IgnoreCase);
		private static readonly Regex R1C1References = new Regex(@"""(?:[^""]|"""")*""|'(?:[^']|'')*'|(?<![\w.$])(?:R(?:(?<row>\d+)|\[(?<rowOffset>-?\d+)\])?C(?:(?<column>\d+)|\[(?<columnOffset>-?\d+)\])?|R(?:(?<row>\d+)|\[(?<rowOffset>-?\d+)\])|C(?:(?<column>\d+)|\[(?<columnOffset>-?\d+)\]))(?![\w.(\[])", RegexOptions.IgnoreCase);

		private Formula(string text, CellReferenceMode cellReferenceMode)
		{
			this.text = text;
			this.cellReferenceMode = cellReferenceMode;
		}

		/// <summary>Parses the text ("=..." in the reference mode); a text without the "=", one the engine cannot read or one referring past the format's last column or row gives the exception instead.</summary>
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
			// An Excel 97-2003 worksheet has 256 columns (A to IV) and 65,536 rows: a reference past them is no reference of that format.
			if (format == WorkbookFormat.Excel97To2003)
				foreach (Match match in (cellReferenceMode == CellReferenceMode.R1C1 ? R1C1References : A1References).Matches(value))
					if (PastLimit(match.Groups["column"], 0, 256) || PastLimit(match.Groups["columnOffset"], 1, 256) || PastLimit(match.Groups["row"], 0, 65536) || PastLimit(match.Groups["rowOffset"], 1, 65536))
					{
						exception = new FormulaParseException("The reference " + match.Value + " is past the last column (IV, 256) or row (65536) of an Excel 97-2003 worksheet.", null);
						return false;
					}
			formula = new Formula(value, cellReferenceMode);
			return true;
		}

		/// <summary>Whether a column (letters or number), row or offset of the group is past the limit; an offset of the limit's size or more (added 1) leaves the sheet from any cell.</summary>
		private static bool PastLimit(Group group, int added, int limit)
		{
			foreach (Capture capture in group.Captures)
			{
				double number = 0;
				foreach (char c in capture.Value.TrimStart('-').ToUpperInvariant())
					number = char.IsDigit(c) ? number * 10 + (c - '0') : number * 26 + (c - 'A' + 1);
				if (number + added > limit)
					return true;
			}
			return false;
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
