// Stand-in for the vendor control library (not its code): the data of the document exporter's HeaderRowExporting event (Cancel leaves the header out).
using System;
using System.ComponentModel;
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Grid;
using Infragistics.Documents.Reports.Report.Section;
using Infragistics.Documents.Reports.Report.Table;
using Infragistics.Documents.Reports.Report.Tree;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public class HeaderRowExportingEventArgs : CancelEventArgs
	{
		public HeaderRowExportingEventArgs(UltraGridBand band, bool isFixedHeader, INode node, ITableHeader tableHeader)
		{
			this.Band = band;
			this.IsFixedHeader = isFixedHeader;
			this.Node = node;
			this.TableHeader = tableHeader;
		}

		public UltraGridBand Band { get; private set; }
		public bool IsFixedHeader { get; private set; }
		public INode Node { get; private set; }
		public ITableHeader TableHeader { get; private set; }
	}
}
