// Stand-in for the vendor control library (not its code): the margins of the pages of a section in points.
namespace Infragistics.Documents.Reports.Report
{
	public class Margins
	{
		public float Left { get; set; } = 36;
		public float Top { get; set; } = 36;
		public float Right { get; set; } = 36;
		public float Bottom { get; set; } = 36;
	}
}
