// Stand-in for the vendor control library (not its code): the data of the document exporter's ExportStarted event: the layout and rows exported, the report section written to.
using System;
using System.ComponentModel;
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Grid;
using Infragistics.Documents.Reports.Report.Section;
using Infragistics.Documents.Reports.Report.Table;
using Infragistics.Documents.Reports.Report.Tree;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public class ExportStartedEventArgs : EventArgs
	{
		public ExportStartedEventArgs(UltraGridLayout layout, RowsCollection rows, ISection section)
		{
			this.Layout = layout;
			this.Rows = rows;
			this.Section = section;
		}

		public UltraGridLayout Layout { get; private set; }
		public RowsCollection Rows { get; private set; }
		public ISection Section { get; private set; }
	}
}
