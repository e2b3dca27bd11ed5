// Stand-in for the vendor control library (not its code): a band of a report section.
namespace Infragistics.Documents.Reports.Report.Band
{
	internal class BandElement : ReportElement, IBand
	{
		private readonly BandHeaderElement header = new BandHeaderElement();

		public IBandHeader Header
		{
			get { return this.header; }
		}

		internal BandHeaderElement HeaderElement
		{
			get { return this.header; }
		}
	}
}
