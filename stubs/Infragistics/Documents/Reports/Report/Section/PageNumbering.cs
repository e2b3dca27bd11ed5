// Stand-in for the vendor control library (not its code): the page numbers of the pages of a section.
namespace Infragistics.Documents.Reports.Report.Section
{
	public class PageNumbering
	{
		public Text.Style Style { get; set; }
		/// <summary>The text of a page number; "[Page #]" is the page, "[TotalPages]" the count.</summary>
		public string Template { get; set; } = "[Page #]";
		public bool Continue { get; set; }
		public bool SkipFirst { get; set; }
		public PageNumberAlignment Alignment { get; set; }
		public float OffsetX { get; set; }
		public float OffsetY { get; set; }
	}
}
