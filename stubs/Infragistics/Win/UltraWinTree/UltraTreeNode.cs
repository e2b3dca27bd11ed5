// Stand-in for the vendor control library (not its code): a node of a tree; its check state is carried to its children and parents (not for check box and option button styles).
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTree
{
	public class UltraTreeNode
	{
		public string BandName { get; internal set; }
		/// <summary>Whether the node stands for a child band of its parent's data item (its child nodes are the band's items).</summary>
		public bool IsBandNode { get; internal set; }
		public object DataKey { get; set; }
		public object ListObject { get; internal set; }
		/// <summary>The column whose cell gives a bound node its text; a sorted level orders bound nodes by its value.</summary>
		internal UltraTreeNodeColumn TextColumn { get; set; }
		private TreeNodesCollection nodes;
		private Override nodeOverride;
		private CheckState checkedState = CheckState.Unchecked;

		public UltraTreeNode()
		{
		}

		public UltraTreeNode(string key, string text)
		{
			this.Key = key;
			this.Text = text;
		}

		private string key;

		/// <summary>The node's key; a node added without one has an empty key.</summary>
		public string Key
		{
			get { return this.key ?? string.Empty; }
			set { this.key = value; }
		}

		private string text;

		/// <summary>The node's label; a change redraws the tree.</summary>
		public string Text
		{
			get { return this.text; }
			set
			{
				this.text = value;
				if (this.Control != null)
					this.Control.Invalidate();
			}
		}

		/// <summary>The texts of the node and its ancestors, joined by the tree's path separator.</summary>
		public string FullPath
		{
			get
			{
				string separator = this.Control != null ? this.Control.PathSeparator : "\\";
				return this.Parent != null ? this.Parent.FullPath + separator + this.Text : this.Text;
			}
		}
		public string ForceApplyResources { get; set; }
		public object Tag { get; set; }

		/// <summary>Whether the node (and so its child nodes) is shown.</summary>
		public bool Visible { get; set; } = true;
		public AllowCellEdit AllowCellEdit { get; set; }
		private bool expanded;

		/// <summary>Whether the node's line lies inside the tree's view (shown, and the tree scrolled to it).</summary>
		public bool IsInView
		{
			get { return this.Control != null && this.Control.IsInView(this); }
		}

		/// <summary>Expanding raises the tree's BeforeExpand first; a cancel leaves the node collapsed.</summary>
		public bool Expanded
		{
			get { return this.expanded; }
			set
			{
				if (value && !this.expanded && this.Control != null && this.Control.OnBeforeExpand(this))
					return;
				if (!value && this.expanded && this.Control != null && this.Control.OnBeforeCollapse(this))
					return;
				this.expanded = value;
				if (this.Control != null)
					this.Control.Invalidate();
			}
		}
		public Rectangle Bounds { get; internal set; }

		private Dictionary<UltraTreeNodeColumn, object> cellValues;
		private UltraTreeNodeCellsCollection cells;

		public void SetCellValue(UltraTreeNodeColumn column, object value)
		{
			(this.cellValues ?? (this.cellValues = new Dictionary<UltraTreeNodeColumn, object>()))[column] = value;
		}

		/// <summary>The value set for the column's cell, else null.</summary>
		public object GetCellValue(UltraTreeNodeColumn column)
		{
			object value;
			return this.cellValues != null && this.cellValues.TryGetValue(column, out value) ? value : null;
		}

		public UltraTreeNodeCellsCollection Cells
		{
			get { return this.cells ?? (this.cells = new UltraTreeNodeCellsCollection(this)); }
		}

		/// <summary>The node's own override's column set, else its level's, else the one its bound nodes collection was given, else the tree's root column set.</summary>
		public UltraTreeColumnSet DisplayColumnSetResolved
		{
			get
			{
				if (this.HasOverride && this.Override.ColumnSet != null)
					return this.Override.ColumnSet;
				Override levelOverride = this.Control != null ? this.Control.NodeLevelOverrides.Find(this.Level) : null;
				if (levelOverride != null && levelOverride.ColumnSet != null)
					return levelOverride.ColumnSet;
				if (this.ParentNodesCollection != null && this.ParentNodesCollection.ColumnSetResolved != null)
					return this.ParentNodesCollection.ColumnSetResolved;
				return this.Control != null ? this.Control.ColumnSettings.RootColumnSet : null;
			}
		}

		private ImagesCollection leftImages;

		public ImagesCollection LeftImages
		{
			get { return this.leftImages ?? (this.leftImages = new ImagesCollection()); }
		}

		internal TreeNodesCollection ParentCollection { get; set; }

		/// <summary>The tree the node was last taken out of. A node taken out while its tree's handlers run (a check handler that
		/// rebuilds the tree while a loop goes over the selection) still reports its check changes there.</summary>
		internal UltraTree FormerControl { get; set; }

		/// <summary>The collection the node is in.</summary>
		public TreeNodesCollection ParentNodesCollection
		{
			get { return this.ParentCollection; }
		}

		public TreeNodesCollection Nodes
		{
			get { return this.nodes ?? (this.nodes = new TreeNodesCollection(null, this)); }
		}

		/// <summary>Expands the node's ancestors and scrolls the tree to show the node.</summary>
		public void BringIntoView()
		{
			for (UltraTreeNode parent = this.Parent; parent != null; parent = parent.Parent)
				parent.Expanded = true;
			if (this.Control != null)
			{
				this.Control.EnsureVisible(this);
				this.Control.Invalidate();
			}
		}

		public bool HasNodes
		{
			get { return this.nodes != null && this.nodes.Count > 0; }
		}

		public Override Override
		{
			get { return this.nodeOverride ?? (this.nodeOverride = new Override()); }
			set { this.nodeOverride = value; }
		}

		internal bool HasOverride
		{
			get { return this.nodeOverride != null; }
		}

		public UltraTreeNode Parent
		{
			get { return this.ParentCollection != null ? this.ParentCollection.ParentNode : null; }
		}

		public UltraTree Control
		{
			get { return this.ParentCollection != null ? this.ParentCollection.Tree : null; }
		}

		public int Index
		{
			get { return this.ParentCollection != null ? this.ParentCollection.IndexOf(this) : -1; }
		}

		public int Level
		{
			get { return this.Parent == null ? 0 : this.Parent.Level + 1; }
		}

		public bool Selected
		{
			get
			{
				UltraTree tree = this.Control;
				foreach (UltraTreeNode node in tree != null ? (IEnumerable<UltraTreeNode>)tree.SelectedNodes : new UltraTreeNode[0])
					if (node == this)
						return true;
				return false;
			}
			set
			{
				UltraTree tree = this.Control;
				if (tree == null)
					return;
				bool wasSelected = this.Selected;
				if (value)
				{
					tree.SelectedNodes.Clear();
					tree.SelectedNodes.Add(this);
				}
				else
				{
					tree.SelectedNodes.Remove(this);
				}
				tree.Invalidate();
				if (wasSelected != value)
					tree.OnAfterSelect(new SelectEventArgs((SelectedNodesCollection)tree.SelectedNodes.Clone()));
			}
		}

		/// <summary>The node's check state; it is carried to the children and parents, unless the node's style gives it a check box or option button of its own (CheckBox, CheckBoxTriState, OptionButton).</summary>
		public CheckState CheckedState
		{
			get { return this.checkedState; }
			set
			{
				UltraTree tree = this.Control ?? this.FormerControl;
				NodeStyle style = tree != null ? tree.ResolveSetting(this, o => o.NodeStyle, NodeStyle.Default) : NodeStyle.Default;
				bool own = style == NodeStyle.CheckBox || style == NodeStyle.CheckBoxTriState || style == NodeStyle.OptionButton;
				List<UltraTreeNode> affected = new List<UltraTreeNode>();
				if (own)
					this.checkedState = value;
				else
					this.SetCheckedState(value, affected);
				affected.Insert(0, this);
				for (UltraTreeNode parent = own ? null : this.Parent; parent != null; parent = parent.Parent)
				{
					if (parent.UpdateCheckedStateFromChildren())
						affected.Add(parent);
				}

				if (tree != null)
				{
					tree.OnAfterCheck(this);
					tree.OnAfterCheckSynchronizationComplete(affected);
				}
			}
		}

		private void SetCheckedState(CheckState value, List<UltraTreeNode> affected)
		{
			this.checkedState = value;
			if (value == CheckState.Indeterminate || this.nodes == null)
				return;

			foreach (UltraTreeNode child in this.nodes)
			{
				if (child.checkedState != value)
					affected.Add(child);
				child.SetCheckedState(value, affected);
			}
		}

		private bool UpdateCheckedStateFromChildren()
		{
			if (this.nodes == null || this.nodes.Count == 0)
				return false;

			bool allChecked = true, allUnchecked = true;
			foreach (UltraTreeNode child in this.nodes)
			{
				allChecked &= child.checkedState == CheckState.Checked;
				allUnchecked &= child.checkedState == CheckState.Unchecked;
			}

			CheckState state = allChecked ? CheckState.Checked : allUnchecked ? CheckState.Unchecked : CheckState.Indeterminate;
			if (state == this.checkedState)
				return false;
			this.checkedState = state;
			return true;
		}

		public bool AllowCutResolved
		{
			get { return this.Resolve(o => o.AllowCut); }
		}

		public bool AllowCopyResolved
		{
			get { return this.Resolve(o => o.AllowCopy); }
		}

		public bool AllowPasteResolved
		{
			get { return this.Resolve(o => o.AllowPaste); }
		}

		public bool AllowDeleteResolved
		{
			get { return this.Resolve(o => o.AllowDelete); }
		}

		// The node's own setting, then its level's, then the tree's; false when none is set.
		private bool Resolve(System.Func<Override, DefaultableBoolean> setting)
		{
			UltraTree tree = this.Control;
			Override[] overrides =
			{
				this.nodeOverride,
				tree != null ? tree.NodeLevelOverrides.Find(this.Level) : null,
				tree != null ? tree.Override : null,
			};
			foreach (Override o in overrides)
			{
				if (o != null && setting(o) != DefaultableBoolean.Default)
					return setting(o) == DefaultableBoolean.True;
			}
			return false;
		}

		/// <summary>Expands the node and every node below it.</summary>
		public void ExpandAll()
		{
			this.Expanded = true;
			if (this.nodes != null)
				foreach (UltraTreeNode child in this.nodes)
					child.ExpandAll();
			if (this.Control != null)
				this.Control.Invalidate();
		}

		/// <summary>Fills the asked-for settings from the node's appearances (its own, its nodes collection's, its level's, the tree's; the selected appearance first while selected).</summary>
		public void ResolveAppearance(ref AppearanceData appearance, ref AppearancePropFlags requestedProps)
		{
			UltraTree tree = this.Control;
			if (tree != null)
				tree.ResolveNodeAppearance(this, ref appearance, ref requestedProps);
			else
				AppearanceData.Merge(ref appearance, this.nodeOverride != null ? this.nodeOverride.NodeAppearance : null, ref requestedProps);
		}

		public UIElementBorderStyle BorderStyleNodeResolved
		{
			get
			{
				UltraTree tree = this.Control;
				return tree != null ? tree.ResolveBorderStyleNode(this) : this.nodeOverride != null ? this.nodeOverride.BorderStyleNode : UIElementBorderStyle.Default;
			}
		}

		/// <summary>Starts editing the label (when its LabelEdit resolves to True).</summary>
		public void BeginEdit()
		{
			UltraTree tree = this.Control;
			if (tree != null)
				tree.BeginLabelEdit(this);
		}

		/// <summary>Ends editing the label, keeping the edited text unless cancelled.</summary>
		public void EndEdit(bool cancel)
		{
			UltraTree tree = this.Control;
			if (tree != null && tree.EditNode == this)
				tree.EndLabelEdit(cancel);
		}

		public bool IsInEditMode
		{
			get { return this.Control != null && this.Control.EditNode == this; }
		}

		public void Remove()
		{
			if (this.ParentCollection != null)
				this.ParentCollection.Remove(this);
		}

		public void Reposition(TreeNodesCollection nodes)
		{
			nodes.Add(this);
		}

		public void Reposition(UltraTreeNode node, NodePosition position)
		{
			TreeNodesCollection target = node.ParentCollection;
			if (target == null || node == this)
				return;

			this.Remove();
			int index = target.IndexOf(node);
			switch (position)
			{
				case NodePosition.First: target.Insert(0, this); break;
				case NodePosition.Previous: target.Insert(index, this); break;
				case NodePosition.Next: target.Insert(index + 1, this); break;
				default: target.Add(this); break;
			}
		}

		internal UltraTreeNode Clone()
		{
			UltraTreeNode clone = new UltraTreeNode(this.Key, this.Text);
			clone.Tag = this.Tag;
			clone.Expanded = this.Expanded;
			if (this.nodeOverride != null)
			{
				clone.Override.AllowCopy = this.nodeOverride.AllowCopy;
				clone.Override.AllowCut = this.nodeOverride.AllowCut;
				clone.Override.AllowDelete = this.nodeOverride.AllowDelete;
				clone.Override.AllowPaste = this.nodeOverride.AllowPaste;
				clone.Override.LabelEdit = this.nodeOverride.LabelEdit;
				clone.Override.NodeAppearance.Image = this.nodeOverride.NodeAppearance.Image;
			}
			if (this.nodes != null)
				foreach (UltraTreeNode child in this.nodes)
					clone.Nodes.Add(child.Clone());
			return clone;
		}

		internal bool IsAncestorOf(UltraTreeNode node)
		{
			for (UltraTreeNode n = node; n != null; n = n.Parent)
				if (n == this)
					return true;
			return false;
		}

		internal List<int> PositionPath()
		{
			List<int> path = new List<int>();
			for (UltraTreeNode n = this; n != null; n = n.Parent)
				path.Insert(0, n.Index);
			return path;
		}

		public override string ToString()
		{
			return this.Text;
		}
	}
}
