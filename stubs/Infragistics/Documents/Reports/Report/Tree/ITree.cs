// Stand-in for the vendor control library (not its code): a tree of nodes, each with a caption and child nodes indented under it.
namespace Infragistics.Documents.Reports.Report.Tree
{
	public interface ITree
	{
		INode Root { get; }
		void ApplyPattern(TreePattern pattern);
	}
}
