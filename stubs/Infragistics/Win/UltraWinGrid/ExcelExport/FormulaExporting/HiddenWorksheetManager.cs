// Stand-in for the vendor control library (not its code): keeps cells for exported formulas on a hidden worksheet.
using System.Collections.Generic;
using Infragistics.Documents.Excel;

namespace Infragistics.Win.UltraWinGrid.ExcelExport.FormulaExporting
{
	/// <summary>Cells a formula needs that the export did not write in one column block (hidden cells, cells apart) are copied into columns of a hidden worksheet, so formulas can refer to them as one region.</summary>
	internal class HiddenWorksheetManager
	{
		private readonly MappingManager mappingManager;
		private readonly Workbook workbook;
		private readonly Dictionary<CellInfo, WorksheetCellInfo> hiddenCells = new Dictionary<CellInfo, WorksheetCellInfo>();
		private Worksheet worksheet;
		private int nextColumn;
		private int nextRowOfFirstColumn;

		internal HiddenWorksheetManager(MappingManager mappingManager, Workbook workbook)
		{
			this.mappingManager = mappingManager;
			this.workbook = workbook;
		}

		/// <summary>The hidden worksheet, made on first use with a name the workbook does not have yet.</summary>
		private Worksheet Worksheet
		{
			get
			{
				if (this.worksheet == null)
				{
					string name = MappingManager.HIDDEN_WORKSHEET_BASE_NAME;
					for (int i = 1; this.workbook.Worksheets.Exists(name); i++)
						name = string.Format("{0}_{1}", MappingManager.HIDDEN_WORKSHEET_BASE_NAME, i);
					this.worksheet = this.workbook.Worksheets.Add(name);
					this.worksheet.DisplayOptions.Visibility = WorksheetVisibility.Hidden;
					this.nextColumn = 1;
				}
				return this.worksheet;
			}
		}

		/// <summary>A cell the export did not write (its column is hidden), written once into the first column of the hidden worksheet.</summary>
		public WorksheetCellInfo GetHiddenWorksheetCellInfo(CellInfo cellInfo)
		{
			WorksheetCellInfo info;
			if (this.hiddenCells.TryGetValue(cellInfo, out info))
				return info;
			Worksheet sheet = this.Worksheet;
			info = new WorksheetCellInfo(sheet, this.nextRowOfFirstColumn++, 0);
			sheet.Rows[info.RowIndex].SetCellValue(0, cellInfo.GetCell().Value);
			this.hiddenCells[cellInfo] = info;
			return info;
		}

		/// <summary>Copies the values of the cells (in their order) into a new column of the hidden worksheet and gives that column block.</summary>
		public WorksheetCellRangeInfo GetHiddenWorksheetCells(UltraGridColumn column, List<WorksheetCellInfo> cells)
		{
			Worksheet sheet = this.Worksheet;
			int target = this.nextColumn++;
			WorksheetCellRangeInfo range = new WorksheetCellRangeInfo(cells.Count);
			for (int i = 0; i < cells.Count; i++)
			{
				WorksheetCellInfo source = cells[i];
				object value = source.IsEmpty ? null : source.Worksheet.Rows[source.RowIndex].Cells[source.ColumnIndex].Value;
				sheet.Rows[i].SetCellValue(target, value);
				range.AddWorksheetCellInfo(new WorksheetCellInfo(sheet, i, target));
			}
			return range;
		}
	}
}
