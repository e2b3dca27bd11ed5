// Stand-in for the vendor control library (not its code): the child nodes of a tree or of a node.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinTree
{
	public class TreeNodesCollection : IEnumerable<UltraTreeNode>
	{
		public UltraTreeColumnSet ColumnSetResolved { get; internal set; }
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

		private Override nodesOverride;

		/// <summary>Settings for the nodes of this collection.</summary>
		public Override Override
		{
			get { return this.nodesOverride ?? (this.nodesOverride = new Override()); }
			set { this.nodesOverride = value; }
		}

		/// <summary>The collection's own override, or null where none was made.</summary>
		internal Override OwnOverride
		{
			get { return this.nodesOverride; }
		}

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

		public UltraTreeNode Add(string key)
		{
			return this.Add(new UltraTreeNode(key, key));
		}

		public bool Exists(string key)
		{
			return this.nodes.Exists(n => n.Key == key);
		}

		/// <summary>Orders these nodes and, level by level, their descendants by their cells of the column (a stable sort).</summary>
		internal void SortByColumn(UltraTreeNodeColumn column, bool descending)
		{
			System.Collections.IComparer comparer = column.SortComparer ?? new CellValueComparer();
			List<UltraTreeNode> sorted = System.Linq.Enumerable.ToList(System.Linq.Enumerable.OrderBy(this.nodes, n => n.Cells[column], System.Collections.Generic.Comparer<UltraTreeNodeCell>.Create((x, y) => descending ? comparer.Compare(y, x) : comparer.Compare(x, y))));
			this.nodes.Clear();
			this.nodes.AddRange(sorted);
			foreach (UltraTreeNode node in sorted)
				if (node.HasNodes)
					node.Nodes.SortByColumn(column, descending);
			if (this.Tree != null)
				this.Tree.Invalidate();
		}

		/// <summary>The order of these nodes (at the level) by the Sort and SortComparer resolved for them (this collection's override, the level's, the tree's); null where Default and None keep the order.</summary>
		private System.Comparison<UltraTreeNode> SortOrder(UltraTree tree, int level)
		{
			Override own = this.nodesOverride, levelOverride = tree.NodeLevelOverrides.Find(level);
			SortType sort = own != null && own.Sort != SortType.Default ? own.Sort : levelOverride != null && levelOverride.Sort != SortType.Default ? levelOverride.Sort : tree.Override.Sort;
			System.Collections.IComparer comparer = (own != null ? own.SortComparer : null) ?? (levelOverride != null ? levelOverride.SortComparer : null) ?? tree.Override.SortComparer;
			if (sort != SortType.Ascending && sort != SortType.Descending)
				return null;
			bool descending = sort == SortType.Descending;
			// Bound nodes compare their text column's values (dates as dates, numbers as numbers; a value list's items by their
			// texts), other nodes their texts.
			System.Comparison<UltraTreeNode> compare = (x, y) => comparer != null ? comparer.Compare(x, y)
				: x.TextColumn != null && y.TextColumn != null ? System.Collections.Comparer.Default.Compare(TextValue(x), TextValue(y))
				: string.Compare(x.Text, y.Text, System.StringComparison.CurrentCulture);
			return (x, y) => descending ? compare(y, x) : compare(x, y);
		}

		private static object TextValue(UltraTreeNode node)
		{
			object value = node.GetCellValue(node.TextColumn);
			return node.TextColumn.ValueList != null ? node.Text : value == System.DBNull.Value ? null : value;
		}

		/// <summary>Orders these nodes and their descendants by the Sort and SortComparer resolved for each level (a stable sort; Default and None keep the order).</summary>
		internal void SortBySettings(UltraTree tree)
		{
			if (this.nodes.Count == 0)
				return;
			System.Comparison<UltraTreeNode> order = SortOrder(tree, this.nodes[0].Level);
			if (order != null)
			{
				List<UltraTreeNode> sorted = System.Linq.Enumerable.ToList(System.Linq.Enumerable.OrderBy(this.nodes, n => n, System.Collections.Generic.Comparer<UltraTreeNode>.Create(order)));
				this.nodes.Clear();
				this.nodes.AddRange(sorted);
			}
			foreach (UltraTreeNode node in this.nodes)
				if (node.HasNodes)
					node.Nodes.SortBySettings(tree);
			tree.Invalidate();
		}

		private sealed class CellValueComparer : System.Collections.IComparer
		{
			public int Compare(object x, object y)
			{
				return System.Collections.Comparer.Default.Compare(((UltraTreeNodeCell)x).Value, ((UltraTreeNodeCell)y).Value);
			}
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

		public void AddRange(UltraTreeNode[] nodes)
		{
			foreach (UltraTreeNode node in nodes)
				this.Add(node);
		}

		public void Insert(int index, UltraTreeNode node)
		{
			if (node.ParentCollection != null)
				node.ParentCollection.Remove(node);
			node.ParentCollection = this;
			// A sorted level takes the node at its place in the order, after its equals.
			System.Comparison<UltraTreeNode> order = this.Tree != null ? SortOrder(this.Tree, node.Level) : null;
			if (order != null)
			{
				index = this.nodes.FindIndex(n => order(n, node) > 0);
				if (index < 0)
					index = this.nodes.Count;
			}
			this.nodes.Insert(index, node);
			if (this.Tree != null)
			{
				// A tree with nodes has an active node: the first root node added, until another is activated.
				if (this.ParentNode == null)
					this.Tree.ActivateFirstNodeIfNone(node);
				this.Tree.Invalidate();
			}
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
				node.FormerControl = this.Tree;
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
