// Stand-in for the vendor control library (not its code): a node of a report tree; its caption content is its own content.
namespace Infragistics.Documents.Reports.Report.Tree
{
	internal class NodeElement : ReportElement, INode, INodeCaption
	{
		public INodeCaption Caption
		{
			get { return this; }
		}

		public float Indent { get; set; }
		public float Interval { get; set; }
		public Lines Lines { get; set; }
		public Paddings Paddings { get; set; }

		internal readonly System.Collections.Generic.List<NodeElement> Nodes = new System.Collections.Generic.List<NodeElement>();

		public INode AddNode()
		{
			NodeElement node = new NodeElement();
			node.Parent = this;
			this.Nodes.Add(node);
			return node;
		}
	}
}
