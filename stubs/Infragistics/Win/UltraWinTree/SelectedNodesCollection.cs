// Stand-in for the vendor control library (not its code): the selected nodes of a tree.
using System;
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinTree
{
	public class SelectedNodesCollection : IEnumerable<UltraTreeNode>, ICloneable
	{
		private readonly List<UltraTreeNode> nodes = new List<UltraTreeNode>();

		public int Count
		{
			get { return this.nodes.Count; }
		}

		public UltraTreeNode this[int index]
		{
			get { return this.nodes[index]; }
		}

		public void Add(UltraTreeNode node)
		{
			if (!this.nodes.Contains(node))
				this.nodes.Add(node);
		}

		public void Remove(UltraTreeNode node)
		{
			this.nodes.Remove(node);
		}

		public void Clear()
		{
			this.nodes.Clear();
		}

		public object Clone()
		{
			SelectedNodesCollection clone = new SelectedNodesCollection();
			clone.nodes.AddRange(this.nodes);
			return clone;
		}

		/// <summary>Orders the nodes as they stand in the tree, top to bottom.</summary>
		public void SortByPosition()
		{
			this.nodes.Sort((a, b) => Compare(a.PositionPath(), b.PositionPath()));
		}

		private static int Compare(List<int> a, List<int> b)
		{
			for (int i = 0; i < Math.Min(a.Count, b.Count); i++)
				if (a[i] != b[i])
					return a[i].CompareTo(b[i]);
			return a.Count.CompareTo(b.Count);
		}

		/// <summary>Goes over the nodes selected when the loop starts, so that a loop may change the selection (e.g. a
		/// check handler that rebuilds the tree).</summary>
		public IEnumerator<UltraTreeNode> GetEnumerator()
		{
			return new List<UltraTreeNode>(this.nodes).GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
