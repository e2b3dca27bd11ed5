// Stand-in for the vendor control library (not its code): an error while an asynchronous export published its report; DisplayErrorMessage asks for a message box.
using System;
using System.ComponentModel;
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Grid;
using Infragistics.Documents.Reports.Report.Section;
using Infragistics.Documents.Reports.Report.Table;
using Infragistics.Documents.Reports.Report.Tree;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public class AsynchronousExportErrorEventArgs : EventArgs
	{
		public AsynchronousExportErrorEventArgs(Report report, string fileName, Exception exception)
		{
			this.Report = report;
			this.FileName = fileName;
			this.Exception = exception;
		}

		public Report Report { get; private set; }
		public string FileName { get; private set; }
		public Exception Exception { get; private set; }
		public bool DisplayErrorMessage { get; set; } = true;
	}
}
