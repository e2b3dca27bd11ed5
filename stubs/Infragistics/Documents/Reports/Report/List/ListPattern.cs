// Stand-in for the vendor control library (not its code): settings copied onto lists.
namespace Infragistics.Documents.Reports.Report.List
{
	public class ListPattern
	{
		public float Interval { get; set; }
		public Bullets Bullets { get; set; } = new Bullets();
		public Margins Margins { get; set; } = new Margins(0);
	}
}
