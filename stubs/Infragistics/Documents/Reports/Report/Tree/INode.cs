// Stand-in for the vendor control library (not its code): a node of a report tree.
namespace Infragistics.Documents.Reports.Report.Tree
{
	public interface INode
	{
		INodeCaption Caption { get; }
		/// <summary>Points the child nodes are indented by.</summary>
		float Indent { get; set; }
		/// <summary>Points between the child nodes.</summary>
		float Interval { get; set; }
		Lines Lines { get; set; }
		/// <summary>The parent node (null for a root).</summary>
		object Parent { get; }

		INode AddNode();
	}
}
