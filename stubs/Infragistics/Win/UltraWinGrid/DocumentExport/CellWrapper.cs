// Stand-in for the vendor control library (not its code): a report grid or table cell the document exporter writes content into.
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Grid;
using Infragistics.Documents.Reports.Report.Text;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	internal abstract class CellWrapper : BackgroundObjectWrapper
	{
		/// <summary>The report cell wrapped.</summary>
		public abstract object WrappedObject { get; }
		public abstract ContentAlignment Alignment { set; }

		public abstract IGrid AddGrid();
		public abstract IText AddText();
		public abstract IImage AddImage(Infragistics.Documents.Reports.Graphics.Image image);
		public abstract ICanvas AddCanvas();
		public abstract ISite AddSite();
		public abstract Height GetHeight();
	}
}
