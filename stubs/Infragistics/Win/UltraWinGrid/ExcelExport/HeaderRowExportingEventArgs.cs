// Stand-in for the vendor control library (not its code): the data of the Excel exporter's HeaderRowExporting event (Cancel leaves the header row out).
using System;
using System.ComponentModel;
using Infragistics.Documents.Excel;

namespace Infragistics.Win.UltraWinGrid.ExcelExport
{
	public class HeaderRowExportingEventArgs : CancelEventArgs
	{
		public HeaderRowExportingEventArgs(UltraGridBand band, int currentRowIndex)
		{
			this.Band = band;
			this.CurrentRowIndex = currentRowIndex;
		}

		public UltraGridBand Band { get; private set; }
		/// <summary>The worksheet row (zero-based) the header goes to.</summary>
		public int CurrentRowIndex { get; private set; }
	}
}
