// Stand-in for the vendor control library (not its code): the platform-neutral spreadsheet behind a spreadsheet control.
using System;
using Infragistics.Controls.Grids.Core;
using Infragistics.Documents.Excel;

namespace Infragistics.Controls.Grids
{
	internal class Spreadsheet
	{
		internal Spreadsheet(Workbook workbook)
		{
			this.Workbook = workbook;
		}

		public Workbook Workbook { get; set; }

		public string GetResourceString(string name, params object[] args)
		{
			return Infragistics.Win.UltraWinSpreadsheet.SpreadsheetUtilities.GetResourceString(name, args);
		}

		// Nothing is recorded for undo here: the action just runs.
		internal void ExecuteActionWithUndo(SpreadsheetTransactionOperation operation, Action action)
		{
			action();
		}
	}
}
