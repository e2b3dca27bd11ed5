// Stand-in for the vendor control library (not its code): the data of the Excel exporter's ExportEnded event (after the workbook is saved).
using System;
using System.ComponentModel;
using Infragistics.Documents.Excel;

namespace Infragistics.Win.UltraWinGrid.ExcelExport
{
	public class ExportEndedEventArgs : EventArgs
	{
		public ExportEndedEventArgs(Workbook workbook, bool canceled)
		{
			this.Workbook = workbook;
			this.Canceled = canceled;
		}

		public Workbook Workbook { get; private set; }
		public bool Canceled { get; private set; }
	}
}
