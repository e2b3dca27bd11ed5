// Stand-in for the vendor control library (not its code): a report band whose background and borders the document exporter sets.
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Band;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	internal class BandWrapper : BackgroundObjectWrapper
	{
		private readonly IBand element;

		internal BandWrapper(IBand element)
		{
			this.element = element;
		}

		public override Background Background { set { this.element.Background = value; } }
		public override Borders Borders { set { this.element.Borders = value; } }
	}
}
