// Stand-in for the vendor control library (not its code): the data of the Excel exporter's EndExport event (before the workbook is saved).
using System;
using System.ComponentModel;
using Infragistics.Documents.Excel;

namespace Infragistics.Win.UltraWinGrid.ExcelExport
{
	public class EndExportEventArgs : EventArgs
	{
		public EndExportEventArgs(Workbook workbook, int currentRowIndex, bool canceled)
		{
			this.Workbook = workbook;
			this.CurrentRowIndex = currentRowIndex;
			this.Canceled = canceled;
		}

		public Workbook Workbook { get; private set; }
		/// <summary>The worksheet row (zero-based) after the last row written.</summary>
		public int CurrentRowIndex { get; private set; }
		public bool Canceled { get; private set; }
	}
}
