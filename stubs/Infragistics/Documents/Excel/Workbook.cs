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

		/// <summary>Reads the workbook file (see Load(Stream)).</summary>
		public static Workbook Load(string fileName)
		{
			using (System.IO.FileStream stream = System.IO.File.OpenRead(fileName))
				return Load(stream);
		}

		/// <summary>ClosedXML reads an Office Open XML workbook: its worksheets with their cell values, and their tables (name, range, columns, style).</summary>
		public static Workbook Load(System.IO.Stream stream)
		{
			Workbook workbook = new Workbook(WorkbookFormat.Excel2007);
			using (ClosedXML.Excel.XLWorkbook xl = new ClosedXML.Excel.XLWorkbook(stream))
			{
				foreach (ClosedXML.Excel.IXLWorksheet sheet in xl.Worksheets)
				{
					Worksheet worksheet = workbook.Worksheets.Add(sheet.Name);
					foreach (ClosedXML.Excel.IXLCell cell in sheet.CellsUsed())
						worksheet.Rows[cell.Address.RowNumber - 1].Cells[cell.Address.ColumnNumber - 1].Value = FromCellValue(cell.Value);
					// A default column width and row heights of its own, as Save writes them (characters, points).
					if (sheet.ColumnWidth != xl.ColumnWidth)
						worksheet.DefaultColumnWidth = Math.Round(sheet.ColumnWidth * 256);
					foreach (ClosedXML.Excel.IXLRow xlRow in sheet.Rows())
						if (xlRow.Height != sheet.RowHeight)
							worksheet.Rows[xlRow.RowNumber() - 1].Height = (int)Math.Round(xlRow.Height * 20);
					foreach (ClosedXML.Excel.IXLTable xlTable in sheet.Tables)
					{
						WorksheetTable table = new WorksheetTable { Worksheet = worksheet, Name = xlTable.Name };
						table.Style = workbook.StandardTableStyles[xlTable.Theme.Name];
						ClosedXML.Excel.IXLRangeAddress address = xlTable.RangeAddress;
						int firstRow = address.FirstAddress.RowNumber - 1, firstColumn = address.FirstAddress.ColumnNumber - 1;
						int lastRow = address.LastAddress.RowNumber - 1, lastColumn = address.LastAddress.ColumnNumber - 1;
						table.HeaderRowRegion = new WorksheetRegion(worksheet, firstRow, firstColumn, firstRow, lastColumn);
						table.DataAreaRegion = new WorksheetRegion(worksheet, firstRow + 1, firstColumn, lastRow, lastColumn);
						foreach (ClosedXML.Excel.IXLTableField field in xlTable.Fields)
							table.Columns.Add(new WorksheetTableColumn(table, field.Name));
						worksheet.Tables.Add(table);
					}
				}
			}
			return workbook;
		}

		private static object FromCellValue(ClosedXML.Excel.XLCellValue value)
		{
			if (value.IsBlank)
				return null;
			if (value.IsNumber)
				return value.GetNumber();
			if (value.IsBoolean)
				return value.GetBoolean();
			if (value.IsDateTime)
				return value.GetDateTime();
			return value.ToString();
		}

		/// <summary>The table styles every workbook offers.</summary>
		public StandardTableStyleCollection StandardTableStyles { get; } = new StandardTableStyleCollection();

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

		/// <summary>Whether a circular reference is calculated by iteration (see Formula.Iterate); otherwise a formula in a cycle gives 0.</summary>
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

		/// <summary>ClosedXML writes the workbook: worksheets with their values and number formats, default column width and row heights, cell fills and charts (see WriteFillsAndCharts), visibility and validations, and the named references. Both formats are written as an Office Open XML workbook (no package here writes the older binary format).</summary>
		public void Save(System.IO.Stream stream)
		{
			using (ClosedXML.Excel.XLWorkbook xl = new ClosedXML.Excel.XLWorkbook())
			{
				foreach (Worksheet worksheet in this.worksheets)
				{
					ClosedXML.Excel.IXLWorksheet sheet = xl.AddWorksheet(worksheet.Name);
					foreach (WorksheetRow row in worksheet.Rows)
						foreach (System.Collections.Generic.KeyValuePair<int, WorksheetCell> cell in row.Cells.Entries)
						{
							sheet.Cell(row.Index + 1, cell.Key + 1).Value = ToCellValue(cell.Value.Value);
							if (cell.Value.FormatString != null)
								sheet.Cell(row.Index + 1, cell.Key + 1).Style.NumberFormat.Format = cell.Value.FormatString;
						}
					foreach (WorksheetRow row in worksheet.Rows)
						foreach (System.Collections.Generic.KeyValuePair<int, WorksheetCell> cell in row.Cells.Entries)
							SaveFill(sheet.Cell(row.Index + 1, cell.Key + 1), cell.Value.Fill);
					if (worksheet.DefaultColumnWidth > 0)
						sheet.ColumnWidth = Math.Round(worksheet.DefaultColumnWidth / 256, 2);
					foreach (WorksheetRow row in worksheet.Rows)
						if (row.Height >= 0)
							sheet.Row(row.Index + 1).Height = row.Height / 20.0;
					foreach (WorksheetTable table in worksheet.Tables)
						SaveTable(sheet, table);
					foreach (System.Collections.Generic.KeyValuePair<DataValidationRule, WorksheetRegion> rule in worksheet.DataValidationRules)
						SaveValidation(sheet.Range(rule.Value.ToString(CellReferenceMode.A1, false)).CreateDataValidation(), rule.Key);
				}
				foreach (Worksheet worksheet in this.worksheets)
					if (worksheet.DisplayOptions.Visibility == WorksheetVisibility.Hidden)
						xl.Worksheet(worksheet.Name).Visibility = ClosedXML.Excel.XLWorksheetVisibility.Hidden;
				foreach (NamedReference reference in this.NamedReferences)
					xl.DefinedNames.Add(reference.Name, reference.Formula.TrimStart('='));
				if (xl.Worksheets.Count == 0)
					xl.AddWorksheet("Sheet1");
				System.IO.MemoryStream saved = new System.IO.MemoryStream();
				xl.SaveAs(saved);
				this.WriteFillsAndCharts(saved);
				saved.WriteTo(stream);
			}
		}

		/// <summary>The content type of relationship parts, which the packages write themselves from the relationships.</summary>
		private const string RelationshipsContentType = "application/vnd.openxmlformats-package.relationships+xml";

		/// <summary>Writes the workbook (see Save(Stream)) into a package that the factory opens on the file: each part and relationship is copied into it.</summary>
		public void Save(string fileName, Infragistics.Documents.Core.Packaging.IPackageFactory packageFactory)
		{
			// Without a package factory the workbook is written as by Save(fileName).
			if (packageFactory == null)
			{
				this.Save(fileName);
				return;
			}
			using (System.IO.MemoryStream workbook = new System.IO.MemoryStream())
			{
				this.Save(workbook);
				workbook.Position = 0;
				using (System.IO.Packaging.Package source = System.IO.Packaging.Package.Open(workbook, System.IO.FileMode.Open, System.IO.FileAccess.Read))
				using (System.IO.FileStream file = new System.IO.FileStream(fileName, System.IO.FileMode.Create, System.IO.FileAccess.ReadWrite))
				using (Infragistics.Documents.Core.Packaging.IPackage target = packageFactory.Open(file, System.IO.FileMode.Create))
				{
					// Mono's packaging reads a package's or part's relationships only once asked for them, and fails to read
					// the empty relationships part that its first CreateRelationship makes; asking first avoids that.
					target.GetRelationships();
					foreach (System.IO.Packaging.PackageRelationship relationship in source.GetRelationships())
						target.CreateRelationship(relationship.TargetUri, (Infragistics.Documents.Core.Packaging.RelationshipTargetMode)relationship.TargetMode, relationship.RelationshipType, relationship.Id);
					foreach (System.IO.Packaging.PackagePart part in source.GetParts())
					{
						if (part.ContentType == RelationshipsContentType)
							continue;
						Infragistics.Documents.Core.Packaging.IPackagePart targetPart = target.CreatePart(part.Uri, part.ContentType);
						using (System.IO.Stream from = part.GetStream(System.IO.FileMode.Open, System.IO.FileAccess.Read))
						using (System.IO.Stream to = targetPart.GetStream(System.IO.FileMode.Create, System.IO.FileAccess.Write))
							from.CopyTo(to);
						targetPart.GetRelationships();
						foreach (System.IO.Packaging.PackageRelationship relationship in part.GetRelationships())
							targetPart.CreateRelationship(relationship.TargetUri, (Infragistics.Documents.Core.Packaging.RelationshipTargetMode)relationship.TargetMode, relationship.RelationshipType, relationship.Id);
					}
				}
			}
		}

		/// <summary>Reads a workbook (see Load(Stream)) from the package that the factory opens on the file: its parts and relationships are copied out of it.</summary>
		public static Workbook Load(string fileName, Infragistics.Documents.Core.Packaging.IPackageFactory packageFactory)
		{
			System.IO.MemoryStream workbook = new System.IO.MemoryStream();
			using (System.IO.FileStream file = System.IO.File.OpenRead(fileName))
			using (Infragistics.Documents.Core.Packaging.IPackage source = packageFactory.Open(file, System.IO.FileMode.Open))
			using (System.IO.Packaging.Package target = System.IO.Packaging.Package.Open(workbook, System.IO.FileMode.Create, System.IO.FileAccess.ReadWrite))
			{
				target.GetRelationships();
				foreach (Infragistics.Documents.Core.Packaging.IPackageRelationship relationship in source.GetRelationships())
					target.CreateRelationship(relationship.TargetUri, (System.IO.Packaging.TargetMode)relationship.TargetMode, relationship.RelationshipType, relationship.Id);
				foreach (Infragistics.Documents.Core.Packaging.IPackagePart part in source.GetParts())
				{
					if (part.ContentType == RelationshipsContentType)
						continue;
					System.IO.Packaging.PackagePart targetPart = target.CreatePart(part.Uri, part.ContentType, System.IO.Packaging.CompressionOption.Normal);
					using (System.IO.Stream from = part.GetStream(System.IO.FileMode.Open, System.IO.FileAccess.Read))
					using (System.IO.Stream to = targetPart.GetStream(System.IO.FileMode.Create, System.IO.FileAccess.Write))
						from.CopyTo(to);
					targetPart.GetRelationships();
					foreach (Infragistics.Documents.Core.Packaging.IPackageRelationship relationship in part.GetRelationships())
						targetPart.CreateRelationship(relationship.TargetUri, (System.IO.Packaging.TargetMode)relationship.TargetMode, relationship.RelationshipType, relationship.Id);
				}
			}
			workbook.Position = 0;
			return Load(workbook);
		}

		/// <summary>A filled cell gets a solid fill of its first color, so that ClosedXML writes the cell with a style of its own; WriteFillsAndCharts then writes the whole fill.</summary>
		private static void SaveFill(ClosedXML.Excel.IXLCell cell, CellFill fill)
		{
			CellFillPattern pattern = fill as CellFillPattern;
			CellFillLinearGradient linear = fill as CellFillLinearGradient;
			CellFillRectangularGradient rectangular = fill as CellFillRectangularGradient;
			WorkbookColorInfo first = pattern != null && pattern.PatternStyle != FillPatternStyle.None ? pattern.BackgroundColorInfo ?? pattern.PatternColorInfo
				: linear != null ? linear.Color1 : rectangular != null ? rectangular.Color1 : null;
			if (first != null)
				cell.Style.Fill.BackgroundColor = ClosedXML.Excel.XLColor.FromColor(first.GetResolvedColor(null));
		}

		/// <summary>The Open XML SDK writes each filled cell's fill into the saved workbook (ClosedXML has no tint for a plain color and no gradient fills):
		/// a pattern with its style, pattern (foreground) color and background color, or a linear or rectangular (path) gradient, colors with their tints;
		/// and each worksheet's charts (see WorksheetChartWriter).</summary>
		private void WriteFillsAndCharts(System.IO.MemoryStream saved)
		{
			using (DocumentFormat.OpenXml.Packaging.SpreadsheetDocument document = DocumentFormat.OpenXml.Packaging.SpreadsheetDocument.Open(saved, true))
			{
				DocumentFormat.OpenXml.Packaging.WorkbookPart workbookPart = document.WorkbookPart;
				DocumentFormat.OpenXml.Spreadsheet.Stylesheet styles = workbookPart.WorkbookStylesPart.Stylesheet;
				System.Collections.Generic.Dictionary<string, uint> formats = new System.Collections.Generic.Dictionary<string, uint>();
				foreach (DocumentFormat.OpenXml.Spreadsheet.Sheet sheet in workbookPart.Workbook.Sheets.Elements<DocumentFormat.OpenXml.Spreadsheet.Sheet>())
				{
					// The blank sheet written for a workbook without worksheets has nothing to add.
					if (!this.worksheets.Exists(sheet.Name.Value))
						continue;
					Worksheet worksheet = this.worksheets[sheet.Name.Value];
					DocumentFormat.OpenXml.Packaging.WorksheetPart part = (DocumentFormat.OpenXml.Packaging.WorksheetPart)workbookPart.GetPartById(sheet.Id.Value);
					System.Collections.Generic.Dictionary<string, DocumentFormat.OpenXml.Spreadsheet.Cell> cells = new System.Collections.Generic.Dictionary<string, DocumentFormat.OpenXml.Spreadsheet.Cell>();
					foreach (DocumentFormat.OpenXml.Spreadsheet.Cell cell in part.Worksheet.Descendants<DocumentFormat.OpenXml.Spreadsheet.Cell>())
						cells[cell.CellReference.Value] = cell;
					WorksheetChartWriter.Write(part, worksheet);
					foreach (WorksheetRow row in worksheet.Rows)
						foreach (System.Collections.Generic.KeyValuePair<int, WorksheetCell> entry in row.Cells.Entries)
						{
							DocumentFormat.OpenXml.Spreadsheet.Fill fill = ToFill(entry.Value.Fill);
							DocumentFormat.OpenXml.Spreadsheet.Cell cell;
							if (fill == null || !cells.TryGetValue(ClosedXML.Excel.XLHelper.GetColumnLetterFromNumber(entry.Key + 1) + (row.Index + 1), out cell))
								continue;
							uint style = cell.StyleIndex != null ? cell.StyleIndex.Value : 0;
							string key = style + fill.OuterXml;
							uint format;
							if (!formats.TryGetValue(key, out format))
							{
								styles.Fills.AppendChild(fill);
								styles.Fills.Count = (uint)styles.Fills.ChildElements.Count;
								DocumentFormat.OpenXml.Spreadsheet.CellFormat cellFormat = (DocumentFormat.OpenXml.Spreadsheet.CellFormat)styles.CellFormats.ChildElements[(int)style].CloneNode(true);
								cellFormat.FillId = styles.Fills.Count - 1;
								cellFormat.ApplyFill = true;
								styles.CellFormats.AppendChild(cellFormat);
								styles.CellFormats.Count = (uint)styles.CellFormats.ChildElements.Count;
								formats[key] = format = styles.CellFormats.Count - 1;
							}
							cell.StyleIndex = format;
						}
				}
				styles.Save();
			}
		}

		private static DocumentFormat.OpenXml.Spreadsheet.Fill ToFill(CellFill fill)
		{
			CellFillPattern pattern = fill as CellFillPattern;
			CellFillLinearGradient linear = fill as CellFillLinearGradient;
			CellFillRectangularGradient rectangular = fill as CellFillRectangularGradient;
			if (pattern != null && pattern.PatternStyle != FillPatternStyle.None)
			{
				// The pattern types in FillPatternStyle's order.
				DocumentFormat.OpenXml.Spreadsheet.PatternValues[] types =
				{
					DocumentFormat.OpenXml.Spreadsheet.PatternValues.None, DocumentFormat.OpenXml.Spreadsheet.PatternValues.Solid,
					DocumentFormat.OpenXml.Spreadsheet.PatternValues.MediumGray, DocumentFormat.OpenXml.Spreadsheet.PatternValues.DarkGray,
					DocumentFormat.OpenXml.Spreadsheet.PatternValues.LightGray, DocumentFormat.OpenXml.Spreadsheet.PatternValues.DarkHorizontal,
					DocumentFormat.OpenXml.Spreadsheet.PatternValues.DarkVertical, DocumentFormat.OpenXml.Spreadsheet.PatternValues.DarkDown,
					DocumentFormat.OpenXml.Spreadsheet.PatternValues.DarkUp, DocumentFormat.OpenXml.Spreadsheet.PatternValues.DarkGrid,
					DocumentFormat.OpenXml.Spreadsheet.PatternValues.DarkTrellis, DocumentFormat.OpenXml.Spreadsheet.PatternValues.LightHorizontal,
					DocumentFormat.OpenXml.Spreadsheet.PatternValues.LightVertical, DocumentFormat.OpenXml.Spreadsheet.PatternValues.LightDown,
					DocumentFormat.OpenXml.Spreadsheet.PatternValues.LightUp, DocumentFormat.OpenXml.Spreadsheet.PatternValues.LightGrid,
					DocumentFormat.OpenXml.Spreadsheet.PatternValues.LightTrellis, DocumentFormat.OpenXml.Spreadsheet.PatternValues.Gray125,
					DocumentFormat.OpenXml.Spreadsheet.PatternValues.Gray0625,
				};
				bool solid = pattern.PatternStyle == FillPatternStyle.Solid;
				DocumentFormat.OpenXml.Spreadsheet.PatternFill patternFill = new DocumentFormat.OpenXml.Spreadsheet.PatternFill { PatternType = types[(int)pattern.PatternStyle] };
				// A solid fill shows its background color (or its only color); a pattern is drawn in its pattern color over the background color.
				patternFill.AppendChild(ToColor(new DocumentFormat.OpenXml.Spreadsheet.ForegroundColor(), solid ? pattern.BackgroundColorInfo ?? pattern.PatternColorInfo : pattern.PatternColorInfo ?? pattern.BackgroundColorInfo));
				if (!solid && pattern.BackgroundColorInfo != null)
					patternFill.AppendChild(ToColor(new DocumentFormat.OpenXml.Spreadsheet.BackgroundColor(), pattern.BackgroundColorInfo));
				return new DocumentFormat.OpenXml.Spreadsheet.Fill(patternFill);
			}
			DocumentFormat.OpenXml.Spreadsheet.GradientFill gradient;
			if (linear != null)
				gradient = new DocumentFormat.OpenXml.Spreadsheet.GradientFill(ToStop(0, linear.Color1), ToStop(1, linear.Color2)) { Degree = linear.Angle };
			else if (rectangular != null)
				gradient = new DocumentFormat.OpenXml.Spreadsheet.GradientFill(ToStop(0, rectangular.Color1), ToStop(1, rectangular.Color2))
				{
					Type = DocumentFormat.OpenXml.Spreadsheet.GradientValues.Path,
					Left = rectangular.Left, Top = rectangular.Top, Right = rectangular.Right, Bottom = rectangular.Bottom,
				};
			else
				return null;
			return new DocumentFormat.OpenXml.Spreadsheet.Fill(gradient);
		}

		private static DocumentFormat.OpenXml.Spreadsheet.GradientStop ToStop(double position, WorkbookColorInfo colorInfo)
		{
			return new DocumentFormat.OpenXml.Spreadsheet.GradientStop(ToColor(new DocumentFormat.OpenXml.Spreadsheet.Color(), colorInfo)) { Position = position };
		}

		/// <summary>The color as ARGB hex, with its tint where it has one.</summary>
		private static T ToColor<T>(T color, WorkbookColorInfo colorInfo) where T : DocumentFormat.OpenXml.Spreadsheet.ColorType
		{
			color.Rgb = colorInfo.GetResolvedColor(null).ToArgb().ToString("X8");
			if (colorInfo.Tint.HasValue && colorInfo.Tint.Value != 0)
				color.Tint = colorInfo.Tint.Value;
			return color;
		}

		/// <summary>A table with its style; its columns' sort conditions sort its rows and their filters become the table's filters.</summary>
		private static void SaveTable(ClosedXML.Excel.IXLWorksheet sheet, WorksheetTable table)
		{
			ClosedXML.Excel.IXLTable xlTable = sheet.Range(table.HeaderRowRegion.FirstRow + 1, table.HeaderRowRegion.FirstColumn + 1,
				table.DataAreaRegion.LastRow + 1, table.DataAreaRegion.LastColumn + 1).CreateTable(table.Name);
			if (table.Style != null)
				xlTable.Theme = ClosedXML.Excel.XLTableTheme.FromName(table.Style.Name);
			System.Collections.Generic.List<string> sorts = new System.Collections.Generic.List<string>();
			for (int i = 0; i < table.Columns.Count; i++)
			{
				WorksheetTableColumn column = table.Columns[i];
				if (column.SortCondition != null)
					sorts.Add(column.Name + (column.SortCondition.SortDirection == Sorting.SortDirection.Descending ? " DESC" : " ASC"));
				Filtering.AverageFilter average = column.Filter as Filtering.AverageFilter;
				if (average != null && average.Type == Filtering.AverageFilterType.AboveAverage)
					xlTable.AutoFilter.Column(i + 1).AboveAverage();
				else if (average != null)
					xlTable.AutoFilter.Column(i + 1).BelowAverage();
				else if (column.Filter is Filtering.YearToDateFilter)
					xlTable.AutoFilter.Column(i + 1).Between(new DateTime(DateTime.Today.Year, 1, 1), DateTime.Today);
			}
			if (sorts.Count > 0)
			{
				xlTable.Sort(string.Join(", ", sorts));
				// The sort moves the cells' values but not the rows' hidden flags: the filters hide the sorted rows again.
				xlTable.AutoFilter.Reapply();
			}
		}

		/// <summary>Hands a validation rule to ClosedXML: its kind, operator and constraints, and its messages.</summary>
		private static void SaveValidation(ClosedXML.Excel.IXLDataValidation validation, DataValidationRule rule)
		{
			ListDataValidationRule list = rule as ListDataValidationRule;
			CustomDataValidationRule custom = rule as CustomDataValidationRule;
			OneConstraintDataValidationRule one = rule as OneConstraintDataValidationRule;
			TwoConstraintDataValidationRule two = rule as TwoConstraintDataValidationRule;
			if (list != null)
			{
				validation.List((list.ValuesFormula ?? string.Empty).TrimStart('='));
				validation.InCellDropdown = list.ShowDropdown;
			}
			else if (custom != null)
				validation.Custom((custom.Formula ?? string.Empty).TrimStart('='));
			else if (one != null)
			{
				validation.AllowedValues = ToAllowedValues(one.ValidationCriteria);
				switch (one.ValidationOperator)
				{
					case OneConstraintDataValidationOperator.EqualTo: validation.Operator = ClosedXML.Excel.XLOperator.EqualTo; break;
					case OneConstraintDataValidationOperator.NotEqualTo: validation.Operator = ClosedXML.Excel.XLOperator.NotEqualTo; break;
					case OneConstraintDataValidationOperator.GreaterThan: validation.Operator = ClosedXML.Excel.XLOperator.GreaterThan; break;
					case OneConstraintDataValidationOperator.GreaterThanOrEqualTo: validation.Operator = ClosedXML.Excel.XLOperator.EqualOrGreaterThan; break;
					case OneConstraintDataValidationOperator.LessThan: validation.Operator = ClosedXML.Excel.XLOperator.LessThan; break;
					default: validation.Operator = ClosedXML.Excel.XLOperator.EqualOrLessThan; break;
				}
				validation.Value = ToConstraint(one.Constraint, one.ValidationCriteria);
			}
			else if (two != null)
			{
				validation.AllowedValues = ToAllowedValues(two.ValidationCriteria);
				validation.Operator = two.ValidationOperator == TwoConstraintDataValidationOperator.Between ? ClosedXML.Excel.XLOperator.Between : ClosedXML.Excel.XLOperator.NotBetween;
				validation.MinValue = ToConstraint(two.LowerConstraint, two.ValidationCriteria);
				validation.MaxValue = ToConstraint(two.UpperConstraint, two.ValidationCriteria);
			}
			else
				validation.AllowedValues = ClosedXML.Excel.XLAllowedValues.AnyValue;
			validation.ShowErrorMessage = rule.ShowErrorMessageForInvalidValue;
			if (list == null)
				validation.IgnoreBlanks = rule.AllowNull;
			validation.ErrorStyle = (ClosedXML.Excel.XLErrorStyle)(int)rule.ErrorStyle;
			validation.ErrorTitle = rule.ErrorMessageTitle ?? string.Empty;
			validation.ErrorMessage = rule.ErrorMessageDescription ?? string.Empty;
			validation.InputTitle = rule.InputMessageTitle ?? string.Empty;
			validation.InputMessage = rule.InputMessageDescription ?? string.Empty;
			validation.ShowInputMessage = rule.ShowInputMessage;
		}

		private static ClosedXML.Excel.XLAllowedValues ToAllowedValues(DataValidationCriteria criteria)
		{
			return (ClosedXML.Excel.XLAllowedValues)Enum.Parse(typeof(ClosedXML.Excel.XLAllowedValues), criteria.ToString());
		}

		/// <summary>A constraint as Excel writes it: dates as serial numbers, times as the fraction of a day, numbers invariantly.</summary>
		private static string ToConstraint(object value, DataValidationCriteria criteria)
		{
			if (value is DateTime)
			{
				DateTime date = (DateTime)value;
				double serial = criteria == DataValidationCriteria.Time ? date.TimeOfDay.TotalDays : date.ToOADate();
				return serial.ToString(System.Globalization.CultureInfo.InvariantCulture);
			}
			return Convert.ToString(value, System.Globalization.CultureInfo.InvariantCulture);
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
