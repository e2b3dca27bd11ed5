// Stand-in for the vendor control library (not its code): settings copied onto trees.
namespace Infragistics.Documents.Reports.Report.Tree
{
	public class TreePattern
	{
		public NodePattern Node { get; } = new NodePattern();
	}
}
