// Stand-in for the vendor control library (not its code): a section of a report.
namespace Infragistics.Documents.Reports.Report.Section
{
	internal class SectionElement : ReportElement, ISection
	{
		private readonly Report report;
		private readonly Margins pageMargins = new Margins();

		internal SectionElement(Report report)
		{
			this.report = report;
		}

		public new Report Parent
		{
			get { return this.report; }
		}

		public PageSize PageSize { get; set; } = PageSizes.Letter;

		public Margins PageMargins
		{
			get { return this.pageMargins; }
		}

		public Band.IBand AddBand()
		{
			return this.Add(new Band.BandElement());
		}
	}
}
