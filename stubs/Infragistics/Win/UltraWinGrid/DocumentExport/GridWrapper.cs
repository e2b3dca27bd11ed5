// Stand-in for the vendor control library (not its code): a report grid whose background and borders the document exporter sets.
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Grid;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	internal class GridWrapper : BackgroundObjectWrapper
	{
		private readonly IGrid element;

		internal GridWrapper(IGrid element)
		{
			this.element = element;
		}

		public override Background Background { set { this.element.Background = value; } }
		public override Borders Borders { set { this.element.Borders = value; } }
	}
}
