// Stand-in for the vendor control library (not its code): a tree of report nodes.
namespace Infragistics.Documents.Reports.Report.Tree
{
	internal class TreeElement : ReportElement, ITree
	{
		private readonly NodeElement root = new NodeElement();

		public INode Root
		{
			get { return this.root; }
		}

		public void ApplyPattern(TreePattern pattern)
		{
			this.root.Indent = pattern.Node.Indent;
			this.root.Interval = pattern.Node.Interval;
			this.root.Lines = pattern.Node.Lines;
			this.root.Background = pattern.Node.Caption.Background;
			this.root.Borders = pattern.Node.Caption.Borders;
			this.root.Paddings = pattern.Node.Caption.Paddings;
		}

		internal NodeElement RootElement
		{
			get { return this.root; }
		}
	}
}
