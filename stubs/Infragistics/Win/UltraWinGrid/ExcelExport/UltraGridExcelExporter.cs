// Stand-in for the vendor control library (not its code): exports a grid to an Excel workbook.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using Infragistics.Documents.Excel;
using Infragistics.Win.UltraWinGrid.ExcelExport.FormulaExporting;
using Infragistics.Win.UltraWinGrid.ExcelExport.ValueListExporting;

namespace Infragistics.Win.UltraWinGrid.ExcelExport
{
	/// <summary>
	/// Writes a grid to a worksheet as the grid walks its rows: a header row for each island of rows (child rows indented
	/// one column for each band level), then the cells of each row, value list columns as display texts with a list
	/// validation (the lists on a hidden worksheet); the workbook is saved by the Workbook stand-in (ClosedXML).
	/// </summary>
	public class UltraGridExcelExporter : UltraComponentBase, IUltraGridExporter
	{
		private Workbook workbook;
		private Worksheet worksheet;
		private string fileName;
		private int currentRowIndex;
		private MappingManager mappingManager;
		private ValueListManager valueListManager;
		private readonly HashSet<RowsCollection> islandsWithHeader = new HashSet<RowsCollection>();
		private readonly Dictionary<UltraGridColumn, string> excelFormats = new Dictionary<UltraGridColumn, string>();
		/// <summary>For each value list column: its rule and the worksheet rows (first, last) it covers so far.</summary>
		private readonly Dictionary<UltraGridColumn, KeyValuePair<ListDataValidationRule, int[]>> validations = new Dictionary<UltraGridColumn, KeyValuePair<ListDataValidationRule, int[]>>();

		public UltraGridExcelExporter()
		{
		}

		public UltraGridExcelExporter(IContainer container)
			: this()
		{
			if (container != null)
				container.Add(this);
		}

		public event InitializeColumnEventHandler InitializeColumn;
		public event HeaderRowExportingEventHandler HeaderRowExporting;
		public event ExcelExportInitializeRowEventHandler InitializeRow;
		public event EndExportEventHandler EndExport;
		public event ExportEndedEventHandler ExportEnded;

		/// <summary>Exports to a new workbook saved to the file (an .xls name gives the Excel 97-2003 format's limits).</summary>
		public Workbook Export(UltraGrid grid, string fileName)
		{
			if (fileName == null)
				throw new ArgumentNullException("fileName");
			return this.Export(grid, new Workbook(GetFormat(fileName)), fileName, false);
		}

		public Workbook Export(UltraGrid grid, WorkbookFormat workbookFormat)
		{
			return this.Export(grid, new Workbook(workbookFormat), null, false);
		}

		/// <summary>Exports to a new worksheet of the workbook.</summary>
		public Workbook Export(UltraGrid grid, Workbook workbook)
		{
			if (workbook == null)
				throw new ArgumentNullException("workbook");
			return this.Export(grid, workbook, null, false);
		}

		/// <summary>Like Export(grid, fileName), one row at a time from the grid's message loop.</summary>
		public void ExportAsync(UltraGrid grid, string fileName)
		{
			if (fileName == null)
				throw new ArgumentNullException("fileName");
			this.Export(grid, new Workbook(GetFormat(fileName)), fileName, true);
		}

		private static WorkbookFormat GetFormat(string fileName)
		{
			return string.Equals(Path.GetExtension(fileName), ".xls", StringComparison.OrdinalIgnoreCase) ? WorkbookFormat.Excel97To2003 : WorkbookFormat.Excel2007;
		}

		private Workbook Export(UltraGrid grid, Workbook workbook, string fileName, bool asynchronous)
		{
			if (grid == null)
				throw new ArgumentNullException("grid");
			if (this.workbook != null)
				throw new InvalidOperationException("An export operation is currently in progress. A new export operation cannot begin until the current operation completes.");
			this.workbook = workbook;
			this.fileName = fileName;
			string name = "Sheet1";
			for (int i = 2; workbook.Worksheets.Exists(name); i++)
				name = "Sheet" + i;
			this.worksheet = workbook.Worksheets.Add(name);
			if (asynchronous)
				grid.ExportAsync(this);
			else
				grid.Export(this);
			return workbook;
		}

		/// <summary>The visible columns of the band by their position.</summary>
		private static List<UltraGridColumn> GetColumns(UltraGridBand band)
		{
			List<UltraGridColumn> all = new List<UltraGridColumn>(band.Columns);
			List<UltraGridColumn> columns = all.FindAll(c => !c.Hidden);
			columns.Sort((a, b) => a.Header.VisiblePosition != b.Header.VisiblePosition ? a.Header.VisiblePosition.CompareTo(b.Header.VisiblePosition) : all.IndexOf(a).CompareTo(all.IndexOf(b)));
			return columns;
		}

		void IUltraGridExporter.BeginExport(UltraGridLayout exportLayout, RowsCollection rows)
		{
			this.currentRowIndex = 0;
			this.islandsWithHeader.Clear();
			this.excelFormats.Clear();
			this.validations.Clear();
			this.mappingManager = new MappingManager(exportLayout, this.workbook);
			this.valueListManager = new ValueListManager(this.workbook);
			foreach (UltraGridBand band in exportLayout.Bands)
			{
				if (band.HiddenResolved)
					continue;
				foreach (UltraGridColumn column in GetColumns(band))
				{
					InitializeColumnEventArgs e = new InitializeColumnEventArgs(column, column.Format);
					if (this.InitializeColumn != null)
						this.InitializeColumn(this, e);
					this.excelFormats[column] = e.ExcelFormatStr;
				}
			}
			if (rows.Count == 0)
				this.ExportHeaderRow(rows);
		}

		void IUltraGridExporter.ProcessRow(UltraGridRow row, ProcessRowParams processRowParams)
		{
			ExcelExportInitializeRowEventArgs e = new ExcelExportInitializeRowEventArgs(processRowParams, row, this.currentRowIndex);
			e.SkipRow = row.HiddenResolved;
			if (this.InitializeRow != null)
				this.InitializeRow(this, e);
			if (e.SkipRow)
			{
				processRowParams.SkipRow = true;
				processRowParams.SkipDescendants = true;
				return;
			}
			// A group-by row is one line: its description (with its summaries), indented by its level.
			UltraGridGroupByRow groupByRow = row as UltraGridGroupByRow;
			if (groupByRow != null)
			{
				this.worksheet.Rows[this.currentRowIndex].SetCellValue(row.Band.Depth + groupByRow.Level, groupByRow.DescriptionWithSummaries);
				this.currentRowIndex++;
				return;
			}
			this.ExportHeaderRow(row.ParentCollection);
			int indent = row.Band.Depth;
			List<UltraGridColumn> columns = GetColumns(row.Band);
			WorksheetRow worksheetRow = this.worksheet.Rows[this.currentRowIndex];
			for (int i = 0; i < columns.Count; i++)
			{
				UltraGridColumn column = columns[i];
				int columnIndex = indent + i;
				object value = row.GetCellValue(column);
				if (value is DBNull)
					value = null;
				if (column.ValueList != null && value != null)
					value = column.GetCellText(row, value);
				worksheetRow.SetCellValue(columnIndex, value);
				string format;
				if (this.excelFormats.TryGetValue(column, out format) && format != null)
					((WorksheetCellFormat)worksheetRow.Cells[columnIndex].CellFormat).FormatString = format;
				this.mappingManager.MapWorksheetCell(column, row, new WorksheetCellInfo(this.worksheet, this.currentRowIndex, columnIndex));
				this.AddValidation(column, columnIndex);
			}
			this.currentRowIndex++;
		}

		/// <summary>A value list column's cells get the list's validation; consecutive rows share one region.</summary>
		private void AddValidation(UltraGridColumn column, int columnIndex)
		{
			ListDataValidationRule rule = this.valueListManager.GetListDataValidationRule(column.ValueList);
			if (rule == null)
				return;
			KeyValuePair<ListDataValidationRule, int[]> current;
			if (this.validations.TryGetValue(column, out current) && current.Key == rule && current.Value[1] == this.currentRowIndex - 1)
			{
				current.Value[1] = this.currentRowIndex;
				return;
			}
			this.FlushValidation(column);
			this.validations[column] = new KeyValuePair<ListDataValidationRule, int[]>(rule, new int[] { this.currentRowIndex, this.currentRowIndex, columnIndex });
		}

		private void FlushValidation(UltraGridColumn column)
		{
			KeyValuePair<ListDataValidationRule, int[]> current;
			if (!this.validations.TryGetValue(column, out current))
				return;
			this.worksheet.DataValidationRules.Add(current.Key, new WorksheetRegion(this.worksheet, current.Value[0], current.Value[2], current.Value[1], current.Value[2]));
			this.validations.Remove(column);
		}

		/// <summary>Writes the captions of the island's band once for each island, unless HeaderRowExporting cancels.</summary>
		private void ExportHeaderRow(RowsCollection rows)
		{
			if (!this.islandsWithHeader.Add(rows))
				return;
			UltraGridBand band = rows.Band;
			if (!band.ColHeadersVisible)
				return;
			HeaderRowExportingEventArgs e = new HeaderRowExportingEventArgs(band, this.currentRowIndex);
			if (this.HeaderRowExporting != null)
				this.HeaderRowExporting(this, e);
			if (e.Cancel)
				return;
			List<UltraGridColumn> columns = GetColumns(band);
			WorksheetRow worksheetRow = this.worksheet.Rows[this.currentRowIndex];
			for (int i = 0; i < columns.Count; i++)
				worksheetRow.SetCellValue(band.Depth + i, columns[i].Header.Caption);
			this.currentRowIndex++;
		}

		void IUltraGridExporter.EndExport(bool cancelled)
		{
			Workbook workbook = this.workbook;
			try
			{
				foreach (UltraGridColumn column in new List<UltraGridColumn>(this.validations.Keys))
					this.FlushValidation(column);
				if (this.EndExport != null)
					this.EndExport(this, new EndExportEventArgs(workbook, this.currentRowIndex, cancelled));
				if (this.fileName != null && !cancelled)
					workbook.Save(this.fileName);
			}
			finally
			{
				this.workbook = null;
				this.worksheet = null;
				this.mappingManager = null;
				this.valueListManager = null;
			}
			if (this.ExportEnded != null)
				this.ExportEnded(this, new ExportEndedEventArgs(workbook, cancelled));
		}
	}
}
