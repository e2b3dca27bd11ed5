// Stand-in for the vendor control library (not its code): a report table cell the document exporter writes into.
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Grid;
using Infragistics.Documents.Reports.Report.Table;
using Infragistics.Documents.Reports.Report.Text;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	internal class TableCellWrapper : CellWrapper
	{
		private readonly ITableCell cell;

		internal TableCellWrapper(ITableCell cell)
		{
			this.cell = cell;
		}

		public override object WrappedObject { get { return this.cell; } }
		public override Background Background { set { this.cell.Background = value; } }
		public override Borders Borders { set { this.cell.Borders = value; } }
		public override ContentAlignment Alignment { set { this.cell.Alignment = value; } }
		public override IGrid AddGrid() { return this.cell.AddGrid(); }
		public override IText AddText() { return this.cell.AddText(); }
		public override IImage AddImage(Infragistics.Documents.Reports.Graphics.Image image) { return this.cell.AddImage(image); }
		public override ICanvas AddCanvas() { return this.cell.AddCanvas(); }
		public override ISite AddSite() { return this.cell.AddSite(); }
		public override Height GetHeight() { return this.cell.Height; }
	}
}
