// Stand-in for the vendor control library (not its code): the print document of a tree (a plain page: the tree's shown nodes, one a line, indented by level).
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;

namespace Infragistics.Win.UltraWinTree
{
	public class UltraTreePrintDocument : Infragistics.Win.Printing.UltraPrintDocument
	{
		private List<string> lines;
		private int nextLine;

		public UltraTreePrintDocument()
		{
		}

		public UltraTreePrintDocument(IContainer container) : base(container)
		{
		}

		/// <summary>The tree that is printed.</summary>
		public UltraTree Tree { get; set; }

		protected override void OnBeginPrint(PrintEventArgs e)
		{
			base.OnBeginPrint(e);
			this.lines = new List<string>();
			if (this.Tree != null)
				this.AddNodes(this.Tree.Nodes);
			this.nextLine = 0;
		}

		// The nodes the tree shows: the visible ones, the children of an expanded node below it.
		private void AddNodes(TreeNodesCollection nodes)
		{
			foreach (UltraTreeNode node in nodes)
			{
				if (!node.Visible)
					continue;
				this.lines.Add(new string(' ', node.Level * 4) + this.Tree.GetLabelText(node));
				if (node.Expanded && node.HasNodes)
					this.AddNodes(node.Nodes);
			}
		}

		protected override void OnPrintPage(PrintPageEventArgs e)
		{
			base.OnPrintPage(e);
			Rectangle bounds = e.MarginBounds;
			using (Font font = new Font(FontFamily.GenericSansSerif, 9f))
			{
				int lineHeight = font.Height + 2;
				int y = bounds.Top;
				while (this.lines != null && this.nextLine < this.lines.Count && y + lineHeight <= bounds.Bottom)
				{
					e.Graphics.DrawString(this.lines[this.nextLine++], font, Brushes.Black, bounds.Left, y);
					y += lineHeight;
				}
				e.HasMorePages = this.lines != null && this.nextLine < this.lines.Count;
			}
		}
	}
}
