// Stand-in for the vendor control library (not its code): the spreadsheet control's resource texts (the sort dialogs' texts).
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSpreadsheet
{
	internal static class SpreadsheetUtilities
	{
		private static readonly Dictionary<string, string> strings = new Dictionary<string, string>
		{
			{ "SortDialog_Title", "Sort" },
			{ "SortDialog_OK", "OK" },
			{ "SortDialog_Cancel", "Cancel" },
			{ "SortDialog_AddLevel", "&Add Level" },
			{ "SortDialog_DeleteLevel", "&Delete Level" },
			{ "SortDialog_CopyLevel", "&Copy Level" },
			{ "SortDialog_MoveUp", "Move Up" },
			{ "SortDialog_MoveDown", "Move Down" },
			{ "SortDialog_Options", "&Options..." },
			{ "SortDialog_MyDataHasHeaders", "My data has &headers" },
			{ "SortDialog_Column_ColumnHeader", "Column" },
			{ "SortDialog_Row_ColumnHeader", "Row" },
			{ "SortDialog_SortOn_ColumnHeader", "Sort On" },
			{ "SortDialog_Order_ColumnHeader", "Order" },
			{ "SortDialog_SortBy_Label", "Sort by" },
			{ "SortDialog_ThenBy_Label", "Then by" },
			{ "SortDialog_ColumnName", "Column {0}" },
			{ "SortDialog_RowName", "Row {0}" },
			{ "SortDialog_Color_RGB", "RGB({0}, {1}, {2})" },
			{ "SortDialog_Text_Automatic", "Automatic" },
			{ "SortDialog_CellFill_NoColor", "No Cell Color" },
			{ "SortDialog_CellFill_Gradient", "Gradient" },
			{ "SortDialog_ConditionalFormatIcon_NoCellIcon", "No Cell Icon" },
			{ "SortDialog_CustomList", "Custom List" },
			{ "SortDialog_SortConditionError_DuplicateItemSorted", "A column or row is sorted by more than once." },
			{ "SortDialog_SortConditionError_MissingValue", "Choose a {0} for every sort level." },
			{ "SortDialog_SortDirectionTopOrBottom_Ascending", "On Top" },
			{ "SortDialog_SortDirectionTopOrBottom_Descending", "On Bottom" },
			{ "SortDialog_SortDirectionLeftOrRight_Ascending", "On Left" },
			{ "SortDialog_SortDirectionLeftOrRight_Descending", "On Right" },
			{ "SortDialog_SortDirection_Default_Ascending", "A to Z" },
			{ "SortDialog_SortDirection_Default_Descending", "Z to A" },
			{ "SortDialog_SortDirection_Text_Ascending", "A to Z" },
			{ "SortDialog_SortDirection_Text_Descending", "Z to A" },
			{ "SortDialog_SortDirection_Number_Ascending", "Smallest to Largest" },
			{ "SortDialog_SortDirection_Number_Descending", "Largest to Smallest" },
			{ "SortDialog_SortDirection_Date_Ascending", "Oldest to Newest" },
			{ "SortDialog_SortDirection_Date_Descending", "Newest to Oldest" },
			{ "SpreadsheetSortDialogConditionTypes_OrderedSortCondition_DisplayText", "Values" },
			{ "SpreadsheetSortDialogConditionTypes_FillSortCondition_DisplayText", "Cell Color" },
			{ "SpreadsheetSortDialogConditionTypes_FontColorSortCondition_DisplayText", "Font Color" },
			{ "SpreadsheetSortDialogConditionTypes_IconSortCondition_DisplayText", "Cell Icon" },
			{ "SpreadsheetSortDialogConditionTypes_CustomListSortCondition_DisplayText", "Custom List" },
			{ "SortOptionsDialog_Title", "Sort Options" },
			{ "SortOptionsDialog_OK", "OK" },
			{ "SortOptionsDialog_Cancel", "Cancel" },
			{ "SortOptionsDialog_CaseSensitive", "&Case sensitive" },
			{ "SortOptionsDialog_Orientation", "Orientation" },
			{ "SortOptionsDialog_SortTopToBottom", "Sort &top to bottom" },
			{ "SortOptionsDialog_SortLeftToRight", "Sort &left to right" },
		};

		// The text of the named resource, formatted with the arguments; an unknown name gives the name.
		internal static string GetResourceString(string name, params object[] args)
		{
			string text;
			if (!strings.TryGetValue(name, out text))
				return name;
			return args == null || args.Length == 0 ? text : string.Format(text, args);
		}
	}
}
