// Stand-in for the vendor control library (not its code): settings copied onto tree node captions.
namespace Infragistics.Documents.Reports.Report.Tree
{
	public class NodeCaptionPattern
	{
		public Background Background { get; set; }
		public Borders Borders { get; set; }
		public Paddings Paddings { get; set; }
	}
}
