// Stand-in for the vendor control library (not its code): the child nodes of a tree or of a node.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinTree
{
	public class TreeNodesCollection : IEnumerable<UltraTreeNode>
	{
		private readonly List<UltraTreeNode> nodes = new List<UltraTreeNode>();

		private readonly UltraTree tree;

		internal TreeNodesCollection(UltraTree tree, UltraTreeNode parentNode)
		{
			this.tree = tree;
			this.ParentNode = parentNode;
		}

		internal UltraTree Tree
		{
			get { return this.ParentNode != null ? this.ParentNode.Control : this.tree; }
		}
		public UltraTreeNode ParentNode { get; private set; }

		public int Count
		{
			get { return this.nodes.Count; }
		}

		public UltraTreeNode this[int index]
		{
			get { return this.nodes[index]; }
		}

		public UltraTreeNode this[string key]
		{
			get { return this.nodes.Find(n => n.Key == key); }
		}

		public UltraTreeNode Add()
		{
			return this.Add(new UltraTreeNode());
		}

		public UltraTreeNode Add(string key, string text)
		{
			return this.Add(new UltraTreeNode(key, text));
		}

		public UltraTreeNode Add(UltraTreeNode node)
		{
			this.Insert(this.nodes.Count, node);
			return node;
		}

		public void Insert(int index, UltraTreeNode node)
		{
			if (node.ParentCollection != null)
				node.ParentCollection.Remove(node);
			node.ParentCollection = this;
			this.nodes.Insert(index, node);
			if (this.Tree != null)
				this.Tree.Invalidate();
		}

		public int IndexOf(UltraTreeNode node)
		{
			return this.nodes.IndexOf(node);
		}

		public void Remove(UltraTreeNode node)
		{
			if (this.nodes.Remove(node))
			{
				node.ParentCollection = null;
				if (this.Tree != null)
				{
					this.Tree.SelectedNodes.Remove(node);
					if (this.Tree.ActiveNode == node)
						this.Tree.ActiveNode = null;
					this.Tree.Invalidate();
				}
			}
		}

		public void Clear()
		{
			foreach (UltraTreeNode node in this.nodes.ToArray())
				this.Remove(node);
		}

		public IEnumerator<UltraTreeNode> GetEnumerator()
		{
			return this.nodes.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
