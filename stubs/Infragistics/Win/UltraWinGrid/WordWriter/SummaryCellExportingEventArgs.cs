// Stand-in for the vendor control library (not its code): the data of the Word writer's SummaryCellExporting event: ExportValue (the summary's text unless set) is written.
using System;
using System.ComponentModel;
using Infragistics.Documents.Word;

namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	public class SummaryCellExportingEventArgs : EventArgs
	{
		internal SummaryCellExportingEventArgs(SummaryValue summary, int summaryLevel, WordTableCellSettings tableCellSettings)
		{
			this.Summary = summary;
			this.SummaryLevel = summaryLevel;
			this.TableCellSettings = tableCellSettings;
		}

		public SummaryValue Summary { get; private set; }
		public int SummaryLevel { get; private set; }
		public WordTableCellSettings TableCellSettings { get; private set; }

		private object exportValue;
		private bool isExportValueSet;

		/// <summary>The summary's text unless set.</summary>
		public object ExportValue
		{
			get { return this.isExportValueSet ? this.exportValue : this.Summary.SummaryText; }
			set
			{
				this.exportValue = value;
				this.isExportValueSet = true;
			}
		}
	}
}
