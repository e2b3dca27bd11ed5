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

		internal NodeElement RootElement
		{
			get { return this.root; }
		}
	}
}
