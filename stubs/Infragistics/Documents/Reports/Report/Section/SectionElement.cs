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

		public PageNumbering PageNumbering { get; set; }

		public Paddings PagePaddings { get; set; }

		/// <summary>Headers, footers, stationery and decorations drawn on each page.</summary>
		internal readonly System.Collections.Generic.List<PageArea> PageAreas = new System.Collections.Generic.List<PageArea>();

		private PageArea AddPageArea(PageAreaKind kind)
		{
			PageArea area = new PageArea(kind);
			this.PageAreas.Add(area);
			return area;
		}

		public ISectionHeader AddHeader()
		{
			return this.AddPageArea(PageAreaKind.Header);
		}

		public ISectionFooter AddFooter()
		{
			return this.AddPageArea(PageAreaKind.Footer);
		}

		public IStationery AddStationery()
		{
			return this.AddPageArea(PageAreaKind.Stationery);
		}

		public IDecoration AddDecoration()
		{
			return this.AddPageArea(PageAreaKind.Decoration);
		}

		/// <summary>A page of its own at this point of the section.</summary>
		public ISectionPage AddPage(float width, float height)
		{
			PageArea page = new PageArea(PageAreaKind.Page) { Width = width, Height = height };
			this.Add(new PageAreaElement(page));
			return page;
		}

		public TOC.ITOC AddTOC()
		{
			return this.Add(new ListingElement(false)).Listing;
		}

		public Index.IIndex AddIndex()
		{
			return this.Add(new ListingElement(true)).Listing;
		}

		public Borders PageBorders { get; set; }

		public PageOrientation PageOrientation { get; set; }

		public Band.IBand AddBand()
		{
			return this.Add(new Band.BandElement());
		}
	}
}
