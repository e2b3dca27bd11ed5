// Stand-in for the vendor control library (not its code): a row the document exporter wrote, with the report node and table it went into.
using Infragistics.Documents.Reports.Report.Table;
using Infragistics.Documents.Reports.Report.Tree;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	internal class ExportedGridRowInfo
	{
		internal ExportedGridRowInfo(UltraGridRow row, INode node, ITable table)
		{
			this.Row = row;
			this.Node = node;
			this.Table = table;
		}

		public UltraGridRow Row { get; private set; }
		public INode Node { get; private set; }
		public ITable Table { get; private set; }
	}
}
