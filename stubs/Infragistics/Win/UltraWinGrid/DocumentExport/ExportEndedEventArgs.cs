// Stand-in for the vendor control library (not its code): the data of the document exporter's ExportEnded event.
using System;
using System.ComponentModel;
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Grid;
using Infragistics.Documents.Reports.Report.Section;
using Infragistics.Documents.Reports.Report.Table;
using Infragistics.Documents.Reports.Report.Tree;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public class ExportEndedEventArgs : EventArgs
	{
		public ExportEndedEventArgs(bool canceled)
		{
			this.Canceled = canceled;
		}

		public bool Canceled { get; private set; }
	}
}
