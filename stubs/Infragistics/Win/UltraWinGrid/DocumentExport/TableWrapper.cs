// Stand-in for the vendor control library (not its code): a report table whose background and borders the document exporter sets.
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Table;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	internal class TableWrapper : BackgroundObjectWrapper
	{
		private readonly ITable element;

		internal TableWrapper(ITable element)
		{
			this.element = element;
		}

		public override Background Background { set { this.element.Background = value; } }
		public override Borders Borders { set { this.element.Borders = value; } }
	}
}
