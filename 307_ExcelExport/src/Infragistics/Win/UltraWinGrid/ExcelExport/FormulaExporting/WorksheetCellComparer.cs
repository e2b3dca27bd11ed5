/*
 * Orders worksheet cell positions by ascending row index alone, ignoring column and worksheet.
 */
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid.ExcelExport.FormulaExporting
{
	class WorksheetCellComparer : IComparer<WorksheetCellInfo>
	{
		#region IComparer<WorksheetCellInfo> Members

		public int Compare( WorksheetCellInfo x, WorksheetCellInfo y )
		{
			return x.RowIndex.CompareTo( y.RowIndex );
		}

		#endregion
	}
}
