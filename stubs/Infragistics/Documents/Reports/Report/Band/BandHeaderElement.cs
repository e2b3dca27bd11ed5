// Stand-in for the vendor control library (not its code): the header of a report band.
namespace Infragistics.Documents.Reports.Report.Band
{
	internal class BandHeaderElement : ReportElement, IBandHeader
	{
		public bool Repeat { get; set; }

		public bool Inner { get; set; }
	}
}
