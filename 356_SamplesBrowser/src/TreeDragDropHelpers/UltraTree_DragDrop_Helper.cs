// Written for the browser: the first commit calls this class but does not hold it; its behaviour follows the callers.
using System;
using System.Drawing;
using Infragistics.Win;
using Infragistics.Win.UltraWinTree;

namespace SamplesBrowser.TreeDragDropHelpers
{
	/// <summary>
	/// Tracks the drop target while nodes are dragged over a tree: the node under the pointer and
	/// whether the drop goes above, below or into it. A pointer within EdgeSensitivity pixels of the
	/// node's top or bottom edge means above or below; elsewhere it means into the node. Before each
	/// decision QueryStateAllowedForNode lets the owner narrow the allowed positions and set the
	/// sensitivity for that node. The helper is the tree's draw filter, and the tree is redrawn
	/// whenever the target changes.
	/// </summary>
	public class UltraTree_DragDrop_Helper : IUIElementDrawFilter
	{
		public delegate void QueryStateAllowedForNodeEventHandler(object sender, QueryStateAllowedForNodeEventArgs e);

		public class QueryStateAllowedForNodeEventArgs : EventArgs
		{
			public QueryStateAllowedForNodeEventArgs(UltraTreeNode node, DropLinePositionEnum statesAllowed)
			{
				this.Node = node;
				this.StatesAllowed = statesAllowed;
			}

			public UltraTreeNode Node { get; private set; }
			public DropLinePositionEnum StatesAllowed { get; set; }
		}

		private readonly UltraTree tree;
		private UltraTreeNode dropHighLightNode;
		private DropLinePositionEnum dropLinePosition = DropLinePositionEnum.None;
		private int edgeSensitivity;

		public event QueryStateAllowedForNodeEventHandler QueryStateAllowedForNode;

		public UltraTree_DragDrop_Helper(UltraTree tree)
		{
			this.tree = tree;
		}

		public UltraTreeNode DropHightLightNode
		{
			get { return this.dropHighLightNode; }
		}

		public DropLinePositionEnum DropLinePosition
		{
			get { return this.dropLinePosition; }
		}

		public int EdgeSensitivity
		{
			get { return this.edgeSensitivity; }
			set { this.edgeSensitivity = value; }
		}

		public void ClearDropHighlight()
		{
			this.SetDropTarget(null, DropLinePositionEnum.None);
		}

		public void SetDropHighlightNode(UltraTreeNode node, Point pointInTreeCoords)
		{
			QueryStateAllowedForNodeEventArgs e = new QueryStateAllowedForNodeEventArgs(node, DropLinePositionEnum.All);
			if (this.QueryStateAllowedForNode != null)
				this.QueryStateAllowedForNode(this, e);

			DropLinePositionEnum allowed = e.StatesAllowed;
			Rectangle bounds = node.Bounds;
			int fromTop = pointInTreeCoords.Y - bounds.Top;
			int fromBottom = bounds.Bottom - pointInTreeCoords.Y;

			DropLinePositionEnum position;
			if (fromTop < this.edgeSensitivity && (allowed & DropLinePositionEnum.AboveNode) != 0)
				position = DropLinePositionEnum.AboveNode;
			else if (fromBottom < this.edgeSensitivity && (allowed & DropLinePositionEnum.BelowNode) != 0)
				position = DropLinePositionEnum.BelowNode;
			else if ((allowed & DropLinePositionEnum.OnNode) != 0)
				position = DropLinePositionEnum.OnNode;
			else if (fromTop <= fromBottom && (allowed & DropLinePositionEnum.AboveNode) != 0)
				position = DropLinePositionEnum.AboveNode;
			else if ((allowed & DropLinePositionEnum.BelowNode) != 0)
				position = DropLinePositionEnum.BelowNode;
			else
				position = DropLinePositionEnum.None;

			this.SetDropTarget(position == DropLinePositionEnum.None ? null : node, position);
		}

		private void SetDropTarget(UltraTreeNode node, DropLinePositionEnum position)
		{
			if (node == this.dropHighLightNode && position == this.dropLinePosition)
				return;

			this.dropHighLightNode = node;
			this.dropLinePosition = position;
			this.tree.Invalidate();
		}

		/// <summary>The stand-in tree draws no drop line, so the helper takes over no drawing phase.</summary>
		public DrawPhase GetPhasesToFilter(ref UIElementDrawParams drawParams)
		{
			return DrawPhase.None;
		}

		public bool DrawElement(DrawPhase drawPhase, ref UIElementDrawParams drawParams)
		{
			return false;
		}
	}
}
