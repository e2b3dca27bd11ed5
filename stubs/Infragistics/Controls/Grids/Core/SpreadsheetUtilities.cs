// Stand-in for the vendor control library (not its code): helpers shared by the spreadsheet's dialogs.
using System;
using System.Collections.Generic;
using Infragistics.Documents.Excel;
using Infragistics.Documents.Excel.ConditionalFormatting;

namespace Infragistics.Controls.Grids.Core
{
	internal static class SpreadsheetUtilities
	{
		// The entry for cells that show no conditional format icon.
		internal static readonly Tuple<FormatConditionIconSet, int?> NoIcon = Tuple.Create(default(FormatConditionIconSet), (int?)null);

		// The resource texts carry Windows Forms mnemonics already.
		internal static string AdjustMnemonics(string text)
		{
			return text;
		}

		internal static string GetResourceString(Spreadsheet spreadsheet, string name, params object[] args)
		{
			return spreadsheet.GetResourceString(name, args);
		}

		// The header cell's text, or the column's name when the cell is blank.
		internal static string GetHeaderNameForDisplay(WorksheetRow row, int columnIndex)
		{
			string text = row.Cells[columnIndex].GetText();
			return text.Length > 0 ? text : Infragistics.Win.UltraWinSpreadsheet.SpreadsheetUtilities.GetResourceString("SortDialog_ColumnName", WorksheetRegion.ColumnName(columnIndex));
		}

		// The kind of value most cells of the sorted column (or row) of the region hold.
		internal static CellContentType GetMostCommonCellContentType(Worksheet worksheet, WorksheetRegionAddress region, int relativeIndex, bool isColumnWise)
		{
			if (!region.IsValid)
				return CellContentType.Default;

			Dictionary<CellContentType, int> counts = new Dictionary<CellContentType, int>();
			int first = isColumnWise ? region.FirstRowIndex : region.FirstColumnIndex;
			int last = isColumnWise ? region.LastRowIndex : region.LastColumnIndex;
			for (int i = first; i <= last; i++)
			{
				WorksheetRow row = worksheet.Rows.GetIfCreated(isColumnWise ? i : region.FirstRowIndex + relativeIndex);
				if (row == null)
					continue;
				object value = row.Cells[isColumnWise ? region.FirstColumnIndex + relativeIndex : i].Value;
				CellContentType type;
				if (value is string)
					type = CellContentType.Text;
				else if (value is DateTime)
					type = CellContentType.Date;
				else if (value is IConvertible && !(value is bool) && !(value is char))
					type = CellContentType.Number;
				else
					continue;
				int count;
				counts.TryGetValue(type, out count);
				counts[type] = count + 1;
			}

			CellContentType mostCommon = CellContentType.Default;
			int best = 0;
			foreach (KeyValuePair<CellContentType, int> entry in counts)
				if (entry.Value > best)
				{
					best = entry.Value;
					mostCommon = entry.Key;
				}
			return mostCommon;
		}
	}
}
