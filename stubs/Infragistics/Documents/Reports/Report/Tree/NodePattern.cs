// Stand-in for the vendor control library (not its code): settings copied onto tree nodes.
namespace Infragistics.Documents.Reports.Report.Tree
{
	public class NodePattern
	{
		public float Indent { get; set; }
		public float Interval { get; set; }
		public Lines Lines { get; set; }
		public NodeCaptionPattern Caption { get; } = new NodeCaptionPattern();
	}
}
