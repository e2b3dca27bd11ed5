// Stand-in for the vendor control library (not its code): the column headers of a tree's Outlook Express view (one row at the top, over the first nodes' cells) and Grid view (a row over each island of sibling nodes that show cells).
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTree
{
	public partial class UltraTree
	{
		/// <summary>The shown nodes with a row of column headers above their line.</summary>
		private readonly HashSet<UltraTreeNode> headedNodes = new HashSet<UltraTreeNode>();

		/// <summary>Finds the nodes (of the shown ones, top to bottom) that get headers: in the Outlook Express view the first, in the Grid view the first of each group of siblings; each only where it shows cells.</summary>
		private void FindHeadedNodes(List<UltraTreeNode> visible)
		{
			this.headedNodes.Clear();
			for (int i = 0; i < visible.Count; i++)
			{
				bool first = this.ViewStyle == ViewStyle.OutlookExpress ? i == 0 : this.ViewStyle == ViewStyle.Grid && (i == 0 || visible[i - 1] == visible[i].Parent);
				if (first && this.GetCellColumnSet(visible[i]) != null)
					this.headedNodes.Add(visible[i]);
			}
		}

		/// <summary>Draws each header row: the captions of the node's shown columns, each over its cell, as raised buttons.</summary>
		private void PaintColumnHeaders(Graphics graphics)
		{
			foreach (UltraTreeNode node in this.shownNodes)
			{
				UltraTreeColumnSet columnSet = this.headedNodes.Contains(node) ? this.GetCellColumnSet(node) : null;
				if (columnSet == null)
					continue;
				Rectangle label = this.GetLabelBounds(node);
				int x = label.X;
				foreach (CellPlace place in this.GetCellPlaces(node, columnSet, this.NodeAreaWidth - label.X))
				{
					Rectangle header = new Rectangle(x, node.Bounds.Y - this.NodeHeight, place.LabelWidth + place.CellWidth, this.NodeHeight);
					graphics.FillRectangle(SystemBrushes.Control, header);
					ControlPaint.DrawBorder3D(graphics, header, Border3DStyle.RaisedInner);
					TextRenderer.DrawText(graphics, place.Column.Text ?? place.Column.Key, this.Font, Rectangle.Inflate(header, -2, 0), SystemColors.ControlText,
						TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.NoPrefix | TextFormatFlags.EndEllipsis);
					x += place.LabelWidth + place.CellWidth + CellGap;
				}
			}
		}
	}
}
