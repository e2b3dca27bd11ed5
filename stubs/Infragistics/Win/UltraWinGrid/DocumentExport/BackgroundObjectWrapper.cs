// Stand-in for the vendor control library (not its code): a report element whose background and borders the document exporter sets.
using Infragistics.Documents.Reports.Report;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	internal abstract class BackgroundObjectWrapper
	{
		public abstract Background Background { set; }
		public abstract Borders Borders { set; }
	}
}
