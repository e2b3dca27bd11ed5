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

		private readonly BandHeaderElement footer = new BandHeaderElement(), divider = new BandHeaderElement();

		public IBandHeader Footer
		{
			get { return this.footer; }
		}

		internal BandHeaderElement FooterElement
		{
			get { return this.footer; }
		}

		public IBandHeader Divider
		{
			get { return this.divider; }
		}

		internal BandHeaderElement HeaderElement
		{
			get { return this.header; }
		}
	}
}
