// Stand-in for the vendor control library (not its code): content placed at positions on every page of a section (header, footer, stationery, decoration) or on a page of its own.
namespace Infragistics.Documents.Reports.Report
{
	public class PageArea : Section.ISectionHeader, Section.ISectionFooter, Section.IStationery, Section.IDecoration, Section.ISectionPage
	{
		internal readonly SiteElement Site = new SiteElement();

		internal PageArea(PageAreaKind kind)
		{
			this.Kind = kind;
		}

		internal PageAreaKind Kind { get; private set; }
		public float Height { get; set; }
		public float Width { get; set; }
		public bool Repeat { get; set; }
		public bool Rear { get; set; }
		public bool Blank { get; set; }
		public MasterRange MasterRange { get; set; }
		internal readonly System.Collections.Generic.List<int[]> Ranges = new System.Collections.Generic.List<int[]>();

		public void AddRange(int first, int last)
		{
			this.Ranges.Add(new[] { first, last });
		}

		public Text.IText AddText(float x, float y)
		{
			return this.Site.AddText(x, y, 0);
		}

		public Text.IText AddText(float x, float y, int rotation)
		{
			return this.Site.AddText(x, y, rotation);
		}

		public IImage AddImage(Infragistics.Documents.Reports.Graphics.Image image, float x, float y)
		{
			return this.Site.AddImage(image, x, y);
		}
	}
}
