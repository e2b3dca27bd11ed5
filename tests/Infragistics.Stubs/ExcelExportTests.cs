/*
 * Checks how the grid's Excel exporter writes value-list columns, and how the value-list and
 * formula mapping helpers place cells. Where a real .xlsx is written, it is read back with
 * ClosedXML. The first two tests go through UltraGridExcelExporter. The rest drive
 * ValueListManager, WorksheetCellRangeInfo and MappingManager directly against an in-memory
 * Workbook and inspect sheets, regions and formulas. Each test instance gets its own temporary
 * .xlsx path, which Dispose deletes if an export created it.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using ClosedXML.Excel;
using Infragistics.Documents.Excel;
using Infragistics.Win;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinGrid.ExcelExport;
using Infragistics.Win.UltraWinGrid.ExcelExport.FormulaExporting;
using Infragistics.Win.UltraWinGrid.ExcelExport.ValueListExporting;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// 307_ExcelExport: value list exporting (ValueListManager) and the formula exporting maps
	// (MappingManager, WorksheetCellRangeInfo), driven through the grid's Excel exporter; the
	// workbook stand-in saves through ClosedXML.
	public class ExcelExportTests : IDisposable
	{
		/// <summary>
		/// Unique per test instance. Only the first test saves to it.
		/// </summary>
		private readonly string path = Path.Combine(Path.GetTempPath(), "l3-book-" + Guid.NewGuid().ToString("N") + ".xlsx");

		public void Dispose()
		{
			if (File.Exists(this.path))
				File.Delete(this.path);
		}

		private static UltraGrid Grid()
		{
			DataTable table = new DataTable("Orders");
			table.Columns.Add("Name", typeof(string));
			// Maker holds integer keys that the Makers value list maps to display texts: 2 shows
			// as IBM and 1 as Apple.
			table.Columns.Add("Maker", typeof(int));
			table.Rows.Add("Laptop", 2);
			table.Rows.Add("Phone", 1);
			UltraGrid grid = new UltraGrid();
			grid.DataSource = table;
			return grid;
		}

		private static ValueList Makers()
		{
			ValueList list = new ValueList();
			list.ValueListItems.Add(1, "Apple");
			list.ValueListItems.Add(2, "IBM");
			list.ValueListItems.Add(3, "SONY");
			return list;
		}

		/// <summary>
		/// Values run from 0 to items − 1, each with its own display text. List(0) is an empty
		/// list.
		/// </summary>
		private static ValueList List(int items)
		{
			ValueList list = new ValueList();
			for (int i = 0; i < items; i++)
				list.ValueListItems.Add(i, "Item " + i);
			return list;
		}

		[Fact]
		public void Export_WritesAWorkbook_WithValueListColumnsAsTextValidatedByAHiddenList()
		{
			UltraGrid grid = Grid();
			// With a value list attached, the exporter writes the display texts and a list
			// validation instead of the raw integers.
			grid.DisplayLayout.Bands[0].Columns["Maker"].ValueList = Makers();
			using (UltraGridExcelExporter exporter = new UltraGridExcelExporter())
				exporter.Export(grid, this.path);

			using (XLWorkbook book = new XLWorkbook(this.path))
			{
				IXLWorksheet sheet = book.Worksheet("Sheet1");
				Assert.Equal(new[] { "Name", "Maker", "Laptop", "IBM", "Phone", "Apple" },
					new[] { sheet.Cell("A1"), sheet.Cell("B1"), sheet.Cell("A2"), sheet.Cell("B2"), sheet.Cell("A3"), sheet.Cell("B3") }.Select(c => c.GetString()));
				// ValueListManager writes each list's texts down one column of a hidden helper
				// sheet, so the three makers occupy A1:A3.
				IXLWorksheet lists = book.Worksheet(ValueListManager.HIDDEN_WORKSHEET_BASE_NAME);
				Assert.Equal(XLWorksheetVisibility.Hidden, lists.Visibility);
				Assert.Equal(new[] { "Apple", "IBM", "SONY" }, Enumerable.Range(1, 3).Select(r => lists.Cell(r, 1).GetString()));
				IXLDataValidation validation = sheet.DataValidations.Single();
				// The validation points at the helper range with absolute addresses. It covers
				// only the two data rows of column B, not the header.
				Assert.Equal("ValueList_Helper!$A$1:$A$3", validation.Value);
				Assert.Equal("B2:B3", validation.Ranges.Single().RangeAddress.ToString());
				// With ShowErrorMessage false, Excel does not block a typed value that is outside
				// the list.
				Assert.False(validation.ShowErrorMessage);
			}
		}

		[Fact]
		public void CancelledHeaders_AndSkippedRows_AreLeftOut_AndEndExportCountsTheRows()
		{
			int rowsWritten = -1;
			using (UltraGridExcelExporter exporter = new UltraGridExcelExporter())
			{
				// Cancelling HeaderRowExporting leaves the header out, so the first worksheet row
				// holds data.
				exporter.HeaderRowExporting += (s, e) => e.Cancel = true;
				// SkipRow drops Laptop, leaving Phone as the only written row, at index 0.
				exporter.InitializeRow += (s, e) => e.SkipRow = (string)e.Row.GetCellValue(e.Row.Band.Columns["Name"]) == "Laptop";
				// With one row written at index 0, EndExport reports CurrentRowIndex 1, as
				// asserted after the using block.
				exporter.EndExport += (s, e) => rowsWritten = e.CurrentRowIndex;
				// This overload returns the Workbook instead of saving a file.
				Workbook workbook = exporter.Export(Grid(), WorkbookFormat.Excel2007);

				Assert.Equal("Phone", workbook.Worksheets[0].Rows[0].Cells[0].Value);
			}
			Assert.Equal(1, rowsWritten);
		}

		[Fact]
		public void ValueListManager_WritesEachListOnce_AndSkipsEmptyLists()
		{
			Workbook workbook = new Workbook();
			ValueListManager manager = new ValueListManager(workbook);
			ValueList makers = Makers();

			ListDataValidationRule first = manager.GetListDataValidationRule(makers);

			// A list the manager has already seen returns the same rule object, so its texts are
			// written to the helper sheet only once.
			Assert.Same(first, manager.GetListDataValidationRule(makers));
			// A second, different list takes the next helper column: its two items land in B1:B2.
			Assert.Equal("=ValueList_Helper!$B$1:$B$2", manager.GetListDataValidationRule(List(2)).ValuesFormula);
			// An empty list and a null list both produce no rule.
			Assert.Null(manager.GetListDataValidationRule(List(0)));
			Assert.Null(manager.GetListDataValidationRule(null));
		}

		[Fact]
		public void ValueListManager_TakesAFreeName_AndANewSheetWhenAllColumnsAreUsed()
		{
			// The Excel 97-2003 format has 256 columns, A through IV, which bounds how many lists
			// fit on one helper sheet.
			Workbook workbook = new Workbook(WorkbookFormat.Excel97To2003);
			// A sheet already named ValueList_Helper forces the manager to pick the free name
			// ValueList_Helper_1.
			workbook.Worksheets.Add("ValueList_Helper");
			ValueListManager manager = new ValueListManager(workbook);

			// 257 distinct one-item lists: the first 256 fill columns A to IV of the first helper
			// sheet, and the 257th starts ValueList_Helper_2 at A1.
			List<ListDataValidationRule> rules = Enumerable.Range(0, 257).Select(i => manager.GetListDataValidationRule(List(1))).ToList();

			Assert.Equal("=ValueList_Helper_1!$A$1", rules[0].ValuesFormula);
			Assert.Equal("=ValueList_Helper_1!$IV$1", rules[255].ValuesFormula);
			Assert.Equal("=ValueList_Helper_2!$A$1", rules[256].ValuesFormula);
		}

		[Fact]
		public void WorksheetCellRangeInfo_IsARegionOnlyForConsecutiveRowsOfOneColumnAndSheet()
		{
			Worksheet sheet = new Workbook().Worksheets.Add("Data");
			WorksheetCellRangeInfo range = new WorksheetCellRangeInfo();
			// Rows are added out of order. Contiguity is judged on zero-based rows 3 to 6 in
			// column index 2, which are Excel cells C4 to C7.
			foreach (int row in new[] { 6, 4, 5, 3 })
				range.AddWorksheetCellInfo(new WorksheetCellInfo(sheet, row, 2));

			Assert.True(range.IsContiguous);
			// A1 mode with true gives absolute references prefixed by the sheet name.
			Assert.Equal("Data!$C$4:$C$7", range.GetWorksheetRegion().ToString(CellReferenceMode.A1, true));

			// Row 9 leaves a gap after row 6, so the cells no longer form one region and
			// GetWorksheetRegion throws.
			range.AddWorksheetCellInfo(new WorksheetCellInfo(sheet, 9, 2));
			Assert.False(range.IsContiguous);
			Assert.Throws<InvalidOperationException>(() => range.GetWorksheetRegion());

			WorksheetCellRangeInfo columns = new WorksheetCellRangeInfo();
			// Cells in two different columns are not contiguous, even on adjacent rows.
			columns.AddWorksheetCellInfo(new WorksheetCellInfo(sheet, 1, 0));
			columns.AddWorksheetCellInfo(new WorksheetCellInfo(sheet, 2, 1));
			Assert.True(columns.HasCellsInMultipleColumns);
			Assert.False(columns.IsContiguous);

			// An empty range has no region and returns null instead of throwing.
			Assert.Null(new WorksheetCellRangeInfo().GetWorksheetRegion());
		}

		[Fact]
		public void MappingManager_CopiesCellsApartToAHiddenColumn_AndTracksExportedRows()
		{
			UltraGrid grid = Grid();
			((DataTable)grid.DataSource).Rows.Add("Tablet", 3);
			UltraGridColumn name = grid.DisplayLayout.Bands[0].Columns["Name"];
			Workbook workbook = new Workbook();
			Worksheet sheet = workbook.Worksheets.Add("Sheet1");
			MappingManager manager = new MappingManager(grid.DisplayLayout, workbook);
			UltraGridRow[] rows = grid.Rows.ToArray();
			// Tablet goes to sheet row 5, leaving a gap after rows 1 and 2.
			int[] sheetRows = { 1, 2, 5 };
			for (int i = 0; i < rows.Length; i++)
			{
				sheet.Rows[sheetRows[i]].SetCellValue(0, rows[i].GetCellValue(name));
				// Records where each grid cell's value landed on the sheet. The manager then
				// reports that row as exported.
				manager.MapWorksheetCell(name, rows[i], new WorksheetCellInfo(sheet, sheetRows[i], 0));
			}

			Assert.True(manager.WasRowExported(rows[2]));
			// Rows 1 and 2 are adjacent, so their cells already form a region in place.
			Assert.True(manager.GetWorksheetCells(new List<UltraGridCell> { rows[0].Cells[name], rows[1].Cells[name] }).IsContiguous);

			// Rows 1, 2 and 5 are not adjacent, so the manager copies the three values into
			// consecutive rows of a hidden column to return a contiguous range.
			WorksheetCellRangeInfo apart = manager.GetWorksheetCells(rows.Select(r => r.Cells[name]).ToList());

			Assert.True(apart.IsContiguous);
			WorksheetRegion region = apart.GetWorksheetRegion();
			Assert.Equal(MappingManager.HIDDEN_WORKSHEET_BASE_NAME, region.Worksheet.Name);
			Assert.Equal(WorksheetVisibility.Hidden, region.Worksheet.DisplayOptions.Visibility);
			// The copies keep the grid order, starting at row 0 of the hidden sheet.
			Assert.Equal(new object[] { "Laptop", "Phone", "Tablet" }, Enumerable.Range(0, 3).Select(r => region.Worksheet.Rows[r].Cells[region.FirstColumn].Value));
		}

		[Fact]
		public void MappingManager_NamesAConstantOnce_WithASuffixWhenTheNameIsTaken()
		{
			Workbook workbook = new Workbook();
			// Taking the name "7" beforehand forces the manager to add a suffix.
			workbook.NamedReferences.Add("7", "=1");
			MappingManager manager = new MappingManager(Grid().DisplayLayout, workbook);

			// The manager names the constant after its value and appends " 0" because "7" is
			// taken. It returns the cached reference when asked again.
			NamedReference named = manager.GetNamedReference((NamedReferenceConstant)7);

			Assert.Equal("7 0", named.Name);
			Assert.Equal("=7", named.Formula);
			Assert.Same(named, manager.GetNamedReference((NamedReferenceConstant)7));
		}
	}
}
