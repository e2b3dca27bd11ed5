// Stand-in for the vendor control library (not its code): the data of the document exporter's HeaderRowExported event.
using System;
using System.ComponentModel;
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Grid;
using Infragistics.Documents.Reports.Report.Section;
using Infragistics.Documents.Reports.Report.Table;
using Infragistics.Documents.Reports.Report.Tree;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public class HeaderRowExportedEventArgs : EventArgs
	{
		public HeaderRowExportedEventArgs(UltraGridBand band, bool isFixedHeader, INode node, ITableHeader tableHeader, ITable headerTable)
		{
			this.Band = band;
			this.IsFixedHeader = isFixedHeader;
			this.Node = node;
			this.TableHeader = tableHeader;
			this.HeaderTable = headerTable;
		}

		public UltraGridBand Band { get; private set; }
		public bool IsFixedHeader { get; private set; }
		public INode Node { get; private set; }
		public ITableHeader TableHeader { get; private set; }
		public ITable HeaderTable { get; private set; }
	}
}
