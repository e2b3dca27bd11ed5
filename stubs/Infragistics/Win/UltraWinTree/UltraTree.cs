// Stand-in for the vendor control library (not its code): a tree of nodes (drawn plainly as indented lines with expansion and check boxes; the mouse expands, checks, selects and starts drags); cut/copy/paste and XML save/load of its nodes.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Xml;
using Infragistics.Win.UltraWinScrollBar;

namespace Infragistics.Win.UltraWinTree
{
	public partial class UltraTree : Control, ISupportInitialize
	{
		private readonly TreeNodesCollection nodes;
		private readonly SelectedNodesCollection selectedNodes = new SelectedNodesCollection();
		private readonly NodeLevelOverridesCollection nodeLevelOverrides = new NodeLevelOverridesCollection();
		private Override treeOverride = new Override();
		private ScrollBarLook scrollBarLook;
		private AppearancesCollection appearances;
		private UltraTreeNode activeNode;
		private List<UltraTreeNode> clipboardNodes;
		private bool clipboardIsCut;

		public event EventHandler<AfterCheckSynchronizationCompleteEventArgs> AfterCheckSynchronizationComplete;
		public event EventHandler SelectionDragStart;
		public event AfterNodeSelectEventHandler AfterSelect;
		public event AfterNodeChangedEventHandler AfterActivate;
		/// <summary>Raised for a node whose CheckedState was set.</summary>
		public event AfterNodeChangedEventHandler AfterCheck;
		/// <summary>Raised when a node's label edit was committed (its Text holds the new text).</summary>
		public event AfterNodeChangedEventHandler AfterLabelEdit;

		internal void OnAfterCheck(UltraTreeNode node)
		{
			if (this.AfterCheck != null)
				this.AfterCheck(this, new NodeEventArgs(node));
		}

		/// <summary>The separator of the texts in a node's FullPath.</summary>
		public string PathSeparator { get; set; } = "\\";

		/// <summary>Collapses every node of the tree.</summary>
		public void CollapseAll()
		{
			System.Collections.Generic.Stack<UltraTreeNode> nodes = new System.Collections.Generic.Stack<UltraTreeNode>();
			foreach (UltraTreeNode node in this.Nodes)
				nodes.Push(node);
			while (nodes.Count > 0)
			{
				UltraTreeNode node = nodes.Pop();
				node.Expanded = false;
				foreach (UltraTreeNode child in node.Nodes)
					nodes.Push(child);
			}
		}

		public UltraTree()
		{
			this.nodes = new TreeNodesCollection(this, null);
			Override.SettingChanged += this.OnOverrideSettingChanged;
			Override.SortChanged += this.OnOverrideSortChanged;
		}

		/// <summary>A node setting of some override changed: the nodes are measured and drawn again.</summary>
		private void OnOverrideSettingChanged(object sender, EventArgs e)
		{
			this.Invalidate();
		}

		/// <summary>The Sort of some override changed: where it is the tree's, a level's or a nodes collection's of this tree, the nodes are sorted again.</summary>
		private void OnOverrideSortChanged(object sender, EventArgs e)
		{
			bool own = sender == this.treeOverride || sender == this.nodes.OwnOverride;
			foreach (KeyValuePair<int, Override> level in this.nodeLevelOverrides.Made)
				own |= sender == level.Value;
			if (!own)
				foreach (UltraTreeNode node in this.AllNodes())
					own |= node.HasNodes && sender == node.Nodes.OwnOverride;
			if (own)
				this.RefreshSort();
		}

		protected override void Dispose(bool disposing)
		{
			Override.SettingChanged -= this.OnOverrideSettingChanged;
			Override.SortChanged -= this.OnOverrideSortChanged;
			if (disposing && this.cellTip != null)
				this.cellTip.Dispose();
			if (this.boundManager != null)
			{
				this.boundManager.ItemChanged -= this.OnBoundListReplaced;
				this.boundManager.ListChanged -= this.OnBoundListReplaced;
			}
			if (this.boundList is System.ComponentModel.IBindingList)
				((System.ComponentModel.IBindingList)this.boundList).ListChanged -= this.OnBoundListReplaced;
			base.Dispose(disposing);
		}

		public TreeNodesCollection Nodes
		{
			get { return this.nodes; }
		}

		public SelectedNodesCollection SelectedNodes
		{
			get { return this.selectedNodes; }
		}

		public UltraTreeNode ActiveNode
		{
			get { return this.activeNode; }
			set
			{
				if (this.activeNode == value) return;
				this.activeNode = value;
				// The active cell moves with the node to its cell of the same column, where the node shows that column's cells.
				if (this.activeCell != null && this.activeCell.Node != value)
				{
					UltraTreeColumnSet columnSet = value != null ? this.GetCellColumnSet(value) : null;
					this.ActiveCell = columnSet != null && columnSet.Columns.IndexOf(this.activeCell.Column) >= 0 ? value.Cells[this.activeCell.Column] : null;
				}
				this.Invalidate();
				this.SynchronizeCurrency(value);
				if (this.AfterActivate != null)
					this.AfterActivate(this, new NodeEventArgs(value));
			}
		}

		/// <summary>Makes the node active (without the activate event) when the tree has no active node.</summary>
		internal void ActivateFirstNodeIfNone(UltraTreeNode node)
		{
			if (this.activeNode == null)
				this.activeNode = node;
		}

		public Override Override
		{
			get { return this.treeOverride; }
			set { this.treeOverride = value ?? new Override(); }
		}

		/// <summary>Re-orders the nodes of each level by the Sort and SortComparer resolved for it (the level's override, then the tree's).</summary>
		public void RefreshSort()
		{
			this.Nodes.SortBySettings(this);
		}

		public NodeLevelOverridesCollection NodeLevelOverrides
		{
			get { return this.nodeLevelOverrides; }
		}

		public AppearancesCollection Appearances
		{
			get { return this.appearances ?? (this.appearances = new AppearancesCollection()); }
		}

		public ScrollBarLook ScrollBarLook
		{
			get
			{
				if (this.scrollBarLook == null)
				{
					this.scrollBarLook = new ScrollBarLook();
					this.scrollBarLook.Changed += (sender, e) => this.Invalidate();
				}
				return this.scrollBarLook;
			}
			set { this.scrollBarLook = value; }
		}

		private Appearance appearance;

		/// <summary>The tree's appearance (made on first use).</summary>
		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}
		public UIElementBorderStyle BorderStyle { get; set; }
		public HideExpansionIndicators HideExpansionIndicators { get; set; }
		public bool HideSelection { get; set; } = true;
		public NodeConnectorStyle NodeConnectorStyle { get; set; }
		public DefaultableBoolean UseFlatMode { get; set; }
		public DefaultableBoolean UseOsThemes { get; set; }
		public UltraTreeDisplayStyle DisplayStyle { get; set; }
		public bool FullRowSelect { get; set; }
		public bool ShowRootLines { get; set; } = true;
		public bool ShowLines { get; set; } = true;
		public Color ImageTransparentColor { get; set; }
		public Color NodeConnectorColor { get; set; }
		public int ImagePadding { get; set; }
		public bool UseAppStyling { get; set; } = true;
		/// <summary>Whether the tree draws a focus rectangle around the active node (kept as set).</summary>
		public DefaultableBoolean DrawsFocusRect { get; set; }
		public Scrollbar Scrollable { get; set; }
		public Image ExpansionIndicatorImageCollapsed { get; set; }
		public Image ExpansionIndicatorImageCollapsedHotTracked { get; set; }
		public Image ExpansionIndicatorImageExpanded { get; set; }
		public Image ExpansionIndicatorImageExpandedHotTracked { get; set; }
		public Size ExpansionIndicatorSize { get; set; }
		private IUIElementDrawFilter drawFilter;
		private IUIElementCreationFilter creationFilter;

		/// <summary>Asked at each phase of drawing each element of the tree (setting it draws the tree again).</summary>
		public IUIElementDrawFilter DrawFilter
		{
			get { return this.drawFilter; }
			set { this.drawFilter = value; this.Invalidate(); }
		}

		/// <summary>Asked before and after the children of each element of the tree are made (setting it draws the tree again).</summary>
		public IUIElementCreationFilter CreationFilter
		{
			get { return this.creationFilter; }
			set { this.creationFilter = value; this.Invalidate(); }
		}
		private ViewStyle viewStyle;
		/// <summary>How the nodes are laid out (setting it draws the tree again).</summary>
		public ViewStyle ViewStyle
		{
			get { return this.viewStyle; }
			set { this.viewStyle = value; this.Invalidate(); }
		}
		/// <summary>The pixels each level of nodes is indented by.</summary>
		public int Indent { get; set; } = NodeIndent;
		private UltraTreeNodeCell activeCell;

		/// <summary>The cell last clicked or edited in a view that shows cells (drawn in its active cell appearance, with a focus rectangle while the tree has the focus), or null.</summary>
		public UltraTreeNodeCell ActiveCell
		{
			get { return this.activeCell; }
			set { this.activeCell = value; this.Invalidate(); }
		}
		public UpdateMode UpdateMode { get; set; }

		private UltraTreeColumnSettings columnSettings;

		private object dataSource;
		private string dataMember;
		private bool initializing;

		/// <summary>Setting it binds the tree (at EndInit when set inside BeginInit): a node for each item of the list, its text the item's first field; each field of an item that holds a list (a child relation of a data row) gives the node's child nodes.</summary>
		public object DataSource
		{
			get { return this.dataSource; }
			set { this.dataSource = value; this.BindData(); }
		}

		public string DataMember
		{
			get { return this.dataMember; }
			set { this.dataMember = value; this.BindData(); }
		}

		/// <summary>Whether activating a node moves the form's currency managers of its list and its parent nodes' lists to their items (controls bound to those lists follow).</summary>
		public bool SynchronizeCurrencyManager { get; set; }

		private string boundMember;
		private System.Collections.IList boundList;
		private CurrencyManager boundManager;

		/// <summary>Sets the data source and member and binds the tree.</summary>
		public void SetDataBinding(object dataSource, string dataMember)
		{
			this.dataSource = dataSource;
			this.DataMember = dataMember;
		}

		internal void BindData()
		{
			if (this.initializing || this.dataSource == null)
				return;
			this.EndCellEdit(true);
			this.ActiveCell = null;
			this.nodes.Clear();
			this.generatedColumnSets.Clear();
			// A member that names the source's own top list (an UltraDataSource's root band) binds that list.
			string member = this.dataMember ?? string.Empty;
			System.ComponentModel.ITypedList topList = this.dataSource is System.Data.DataSet ? null : ListBindingHelper.GetList(this.dataSource) as System.ComponentModel.ITypedList;
			if (member.Length > 0 && topList != null && topList.GetListName(null) == member)
				member = string.Empty;
			// A data set with no member binds its first table (as the grid does).
			System.Data.DataSet dataSet = this.dataSource as System.Data.DataSet;
			if (member.Length == 0 && dataSet != null && dataSet.Tables.Count > 0)
				member = dataSet.Tables[0].TableName;
			System.Collections.IList list;
			if (this.boundManager != null)
			{
				this.boundManager.ItemChanged -= this.OnBoundListReplaced;
				this.boundManager.ListChanged -= this.OnBoundListReplaced;
				this.boundManager = null;
			}
			if (this.boundList is System.ComponentModel.IBindingList)
				((System.ComponentModel.IBindingList)this.boundList).ListChanged -= this.OnBoundListReplaced;
			if (member.IndexOf('.') > 0)
			{
				// A path of relations ("Ports.Flights.Passengers") binds the list of the form's currency manager for it, which
				// is the child rows of its parent lists' current items: when they move, the nodes are made again for the new list.
				this.boundManager = (this.BindingContext ?? new BindingContext())[this.dataSource, member] as CurrencyManager;
				list = this.boundManager != null ? this.boundManager.List : null;
				if (this.boundManager != null)
				{
					this.boundManager.ItemChanged += this.OnBoundListReplaced;
					this.boundManager.ListChanged += this.OnBoundListReplaced;
				}
			}
			else
			{
				try
				{
					list = ListBindingHelper.GetList(this.dataSource, member) as System.Collections.IList;
				}
				catch (ArgumentException)
				{
					// A member the source doesn't have binds nothing.
					list = null;
				}
				// A change of one of the list's items refreshes its nodes (OnBoundListReplaced).
				if (list is System.ComponentModel.IBindingList)
					((System.ComponentModel.IBindingList)list).ListChanged += this.OnBoundListReplaced;
			}
			this.boundMember = member;
			this.boundList = list;
			if (list != null)
				this.AddDataNodes(this.nodes, list, member.Length > 0 ? member.Substring(member.LastIndexOf('.') + 1) : list is System.ComponentModel.ITypedList ? ((System.ComponentModel.ITypedList)list).GetListName(null) : ListBindingHelper.GetListName(list, null));
			this.Invalidate();
		}

		/// <summary>The bound currency manager's list was replaced (its parents moved): the nodes are made again. One item of the
		/// bound list changed: its nodes are refreshed (RefreshDataNode), the other nodes, the active node and the expansion stay.</summary>
		private void OnBoundListReplaced(object sender, EventArgs e)
		{
			if (this.boundManager != null && this.boundManager.List != this.boundList)
				this.BindData();
			else if (e is System.ComponentModel.ListChangedEventArgs && ((System.ComponentModel.ListChangedEventArgs)e).ListChangedType == System.ComponentModel.ListChangedType.ItemChanged)
			{
				int index = ((System.ComponentModel.ListChangedEventArgs)e).NewIndex;
				object item = this.boundList != null && index >= 0 && index < this.boundList.Count ? this.boundList[index] : null;
				System.Data.DataRowView rowView = item as System.Data.DataRowView;
				if (item != null && this.refreshingNode == null)
					foreach (UltraTreeNode node in this.AllNodes())
						if (!node.IsBandNode && node.ListObject != null && (node.ListObject == item || (rowView != null && node.ListObject is System.Data.DataRowView && ((System.Data.DataRowView)node.ListObject).Row == rowView.Row)))
							this.RefreshDataNode(node);
			}
		}

		/// <summary>The node being refreshed: a change its InitializeDataNode handler makes to the item refreshes it no more.</summary>
		private UltraTreeNode refreshingNode;

		/// <summary>The node's cells take its item's values again, InitializeDataNode comes for it with Reinitialize true, and its text is its text column's cell as shown.</summary>
		private void RefreshDataNode(UltraTreeNode node)
		{
			UltraTreeColumnSet columnSet = node.ParentNodesCollection != null ? node.ParentNodesCollection.ColumnSetResolved : null;
			if (columnSet == null)
				return;
			this.refreshingNode = node;
			try
			{
				SetCells(node, columnSet, System.ComponentModel.TypeDescriptor.GetProperties(node.ListObject), node.ListObject);
				if (this.InitializeDataNode != null)
					this.InitializeDataNode(this, new InitializeDataNodeEventArgs(node, true));
				node.Text = node.TextColumn != null ? GetCellText(node, node.TextColumn) : node.ListObject.ToString();
			}
			finally
			{
				this.refreshingNode = null;
			}
		}

		/// <summary>The item's position in the list; a data row's view is found by its row (another view of the same table holds other view objects).</summary>
		private static int IndexOfItem(System.Collections.IList list, object item)
		{
			int index = list.IndexOf(item);
			System.Data.DataRowView rowView = item as System.Data.DataRowView;
			for (int i = 0; index < 0 && rowView != null && i < list.Count; i++)
				if (list[i] is System.Data.DataRowView && ((System.Data.DataRowView)list[i]).Row == rowView.Row)
					index = i;
			return index;
		}

		/// <summary>With SynchronizeCurrencyManager, moves the form's currency managers of the lists of the node and its parent data nodes to their items, the top list first.</summary>
		private void SynchronizeCurrency(UltraTreeNode node)
		{
			if (!this.SynchronizeCurrencyManager || node == null || this.dataSource == null || string.IsNullOrEmpty(this.boundMember) || this.BindingContext == null)
				return;
			List<UltraTreeNode> chain = new List<UltraTreeNode>();
			for (UltraTreeNode n = node; n != null; n = n.Parent)
				if (!n.IsBandNode)
					chain.Insert(0, n);
			string path = this.boundMember;
			for (int i = 0; i < chain.Count; i++)
			{
				if (i > 0)
					path += "." + chain[i].BandName;
				CurrencyManager manager = this.BindingContext[this.dataSource, path] as CurrencyManager;
				int index = manager != null && chain[i].ListObject != null ? IndexOfItem(manager.List, chain[i].ListObject) : -1;
				if (index < 0 || manager.Position == index)
					continue;
				try
				{
					manager.Position = index;
				}
				catch (IndexOutOfRangeException)
				{
					// Mono: a related manager two levels down reads its parent's current item while the parent's list is
					// being replaced (the parent has no position then). Moving the parent (the next node's list, or the
					// first item of the node's child list) brings the managers below in line.
					UltraTreeNode child = i == chain.Count - 1 && chain[i].HasNodes ? chain[i].Nodes[0] : null;
					if (child != null && child.IsBandNode)
						child = child.HasNodes ? child.Nodes[0] : null;
					CurrencyManager childManager = child != null ? this.BindingContext[this.dataSource, path + "." + child.BandName] as CurrencyManager : null;
					if (childManager != null && childManager.Count > 0)
						childManager.Position = 0;
				}
			}
		}

		public event EventHandler<ColumnSetGeneratedEventArgs> ColumnSetGenerated;
		public event EventHandler<InitializeDataNodeEventArgs> InitializeDataNode;
		public event EventHandler<BeforeDataNodesCollectionPopulatedEventArgs> BeforeDataNodesCollectionPopulated;
		public event EventHandler<AfterDataNodesCollectionPopulatedEventArgs> AfterDataNodesCollectionPopulated;

		/// <summary>The column sets made for the bands while binding, by band name: each band's nodes collections share one.</summary>
		private readonly Dictionary<string, UltraTreeColumnSet> generatedColumnSets = new Dictionary<string, UltraTreeColumnSet>();

		/// <summary>Each of the item's fields that has a column of the set (no child list's) gives the node's cell its value.</summary>
		private static void SetCells(UltraTreeNode node, UltraTreeColumnSet columnSet, System.ComponentModel.PropertyDescriptorCollection fields, object item)
		{
			foreach (System.ComponentModel.PropertyDescriptor field in fields)
			{
				UltraTreeNodeColumn column = columnSet.Columns[field.Name];
				if (column != null && !IsChapteredColumn(column))
					node.SetCellValue(column, field.GetValue(item));
			}
		}

		/// <summary>Fills the nodes from the list (named bandName): a column set of the items' fields is made once a band (ColumnSetGenerated), then BeforeDataNodesCollectionPopulated, a node per item with its cells (InitializeDataNode), its child nodes from the item's list fields, then AfterDataNodesCollectionPopulated.</summary>
		private void AddDataNodes(TreeNodesCollection nodes, System.Collections.IList list, string bandName)
		{
			System.ComponentModel.PropertyDescriptorCollection fields = ListBindingHelper.GetListItemProperties(list);
			// The column set of the band's key in ColumnSets (the designer's) lays out the band, with a column for each field
			// it lacks; else the band's set made before (as its handler left it), or a new one.
			UltraTreeColumnSet columnSet = this.ColumnSettings.ColumnSets[bandName];
			bool reused = columnSet == null && this.generatedColumnSets.TryGetValue(bandName ?? string.Empty, out columnSet);
			bool generated = columnSet == null;
			if (generated)
				this.generatedColumnSets[bandName ?? string.Empty] = columnSet = new UltraTreeColumnSet(bandName) { IsAutoGenerated = true, Control = this };
			// A field that holds a list (a child relation) gets a column too: it gives the child band, and a handler that
			// removes it leaves the band out. Such a column shows no cell.
			foreach (System.ComponentModel.PropertyDescriptor field in fields)
				if (!reused && columnSet.Columns[field.Name] == null)
					columnSet.Columns.Add(field.Name).DataType = field.PropertyType;
			nodes.ColumnSetResolved = columnSet;
			if (generated && this.ColumnSetGenerated != null)
				this.ColumnSetGenerated(this, new ColumnSetGeneratedEventArgs(columnSet));
			if (this.BeforeDataNodesCollectionPopulated != null)
				this.BeforeDataNodesCollectionPopulated(this, new BeforeDataNodesCollectionPopulatedEventArgs(nodes));
			// The node's text is its item's value of the set's NodeTextColumn, else of its first visible column, as the cell shows it.
			UltraTreeNodeColumn textColumn = columnSet.NodeTextColumn;
			foreach (UltraTreeNodeColumn column in columnSet.Columns)
				if (textColumn == null && column.Visible && !IsChapteredColumn(column))
					textColumn = column;
			System.ComponentModel.PropertyDescriptor textField = textColumn != null ? fields.Find(textColumn.Key, true) : null;
			foreach (object item in list)
			{
				UltraTreeNode node = new UltraTreeNode();
				node.ListObject = item;
				node.BandName = bandName;
				node.TextColumn = textColumn;
				SetCells(node, columnSet, fields, item);
				// The text is the text column's cell as shown (formatted, a value list's text for its value); a sorted level
				// takes the node at its place by the cell's value.
				node.Text = textField != null ? GetCellText(node, textColumn) : item == null ? string.Empty : item.ToString();
				nodes.Add(node);
				if (this.InitializeDataNode != null)
					this.InitializeDataNode(this, new InitializeDataNodeEventArgs(node, false));
				// A text column that is no field of the item (added by ColumnSetGenerated) shows the value InitializeDataNode gave its cell.
				if (textColumn != null && textField == null)
					node.Text = GetCellText(node, textColumn);
				// The child bands: the list fields whose column the set still holds. A band node (its text the band's name)
				// holds each band's nodes where ShowBandNodes is Always, or by Default where the item has more than one band.
				List<System.ComponentModel.PropertyDescriptor> bands = new List<System.ComponentModel.PropertyDescriptor>();
				foreach (System.ComponentModel.PropertyDescriptor field in fields)
					if (typeof(System.Collections.IList).IsAssignableFrom(field.PropertyType) && columnSet.Columns[field.Name] != null)
						bands.Add(field);
				ShowBandNodes showBandNodes = this.ColumnSettings.ShowBandNodes;
				bool bandNodes = showBandNodes == ShowBandNodes.Always || (showBandNodes == ShowBandNodes.Default && bands.Count > 1);
				foreach (System.ComponentModel.PropertyDescriptor band in bands)
				{
					System.Collections.IList childList = band.GetValue(item) as System.Collections.IList;
					if (childList == null)
						continue;
					TreeNodesCollection childNodes = node.Nodes;
					if (bandNodes)
					{
						UltraTreeNode bandNode = node.Nodes.Add(null, band.Name);
						bandNode.IsBandNode = true;
						bandNode.BandName = band.Name;
						if (this.InitializeDataNode != null)
							this.InitializeDataNode(this, new InitializeDataNodeEventArgs(bandNode, false));
						childNodes = bandNode.Nodes;
					}
					this.AddDataNodes(childNodes, childList, band.Name);
				}
			}
			if (this.AfterDataNodesCollectionPopulated != null)
				this.AfterDataNodesCollectionPopulated(this, new AfterDataNodesCollectionPopulatedEventArgs(nodes));
		}

		public UltraTreeColumnSettings ColumnSettings
		{
			get { return this.columnSettings ?? (this.columnSettings = new UltraTreeColumnSettings(this)); }
		}

		public void BeginInit()
		{
			this.initializing = true;
		}

		public void EndInit()
		{
			this.initializing = false;
			this.BindData();
		}

		/// <summary>The shown node whose line holds the point, or null.</summary>
		public UltraTreeNode GetNodeFromPoint(int x, int y)
		{
			List<UltraTreeNode> visible = this.GetVisibleNodes();
			// The scroll bars lie beside and below the nodes' lines: a point on them is on no node.
			if (x < 0 || x >= this.NodeAreaWidth || y >= this.ViewHeight)
				return null;
			foreach (UltraTreeNode node in visible)
			{
				if (y >= node.Bounds.Top && y < node.Bounds.Bottom)
					return node;
			}
			return null;
		}

		public UltraTreeNode GetNodeFromPoint(Point point)
		{
			return this.GetNodeFromPoint(point.X, point.Y);
		}

		/// <summary>Expands every node of the tree.</summary>
		public void ExpandAll()
		{
			Expand(this.nodes);
		}

		private static void Expand(TreeNodesCollection nodes)
		{
			foreach (UltraTreeNode node in nodes)
			{
				node.Expanded = true;
				if (node.HasNodes)
					Expand(node.Nodes);
			}
		}

		public UltraTreeNode GetNodeByKey(string key)
		{
			return Find(this.nodes, key);
		}

		private static UltraTreeNode Find(TreeNodesCollection nodes, string key)
		{
			foreach (UltraTreeNode node in nodes)
			{
				if (node.Key == key)
					return node;
				if (node.HasNodes)
				{
					UltraTreeNode found = Find(node.Nodes, key);
					if (found != null)
						return found;
				}
			}
			return null;
		}

		/// <summary>The shown nodes, top to bottom (a node's children when it is expanded).</summary>
		private List<UltraTreeNode> VisibleNodeList()
		{
			List<UltraTreeNode> list = new List<UltraTreeNode>();
			AddVisibleNodes(this.nodes, list);
			return list;
		}

		/// <summary>The state the actions depend on: the active node, its place and expansion, the selection, editing.</summary>
		public UltraTreeState CurrentState
		{
			get
			{
				UltraTreeState state = 0;
				UltraTreeNode active = this.activeNode;
				if (this.selectedNodes.Count > 0)
					state |= UltraTreeState.NodesSelected;
				if (this.EditNode != null)
					state |= UltraTreeState.InEdit;
				if (active == null)
					return state;
				state |= UltraTreeState.ActiveNode;
				if (active.HasNodes)
					state |= UltraTreeState.ActiveNodeExpandable;
				if (active.Expanded)
					state |= UltraTreeState.ActiveNodeExpanded;
				if (active.Selected)
					state |= UltraTreeState.ActiveNodeSelected;
				if (active.Parent != null)
					state |= UltraTreeState.ActiveNodeHasParent;
				List<UltraTreeNode> shown = this.VisibleNodeList();
				int index = shown.IndexOf(active);
				if (index == 0)
					state |= UltraTreeState.FirstNode;
				if (index == shown.Count - 1)
					state |= UltraTreeState.LastNode;
				return state;
			}
		}

		/// <summary>
		/// Performs the action as the keyboard does; false when the current state doesn't allow it.
		/// Moving to a node selects it (Shift adds it to the selection, Control moves without selecting).
		/// </summary>
		public bool PerformAction(UltraTreeAction action, bool shift, bool control)
		{
			UltraTreeNode active = this.activeNode;
			List<UltraTreeNode> shown = this.VisibleNodeList();
			int index = active == null ? -1 : shown.IndexOf(active);
			UltraTreeNode target = null;
			switch (action)
			{
				case UltraTreeAction.NextNode:
					if (index < 0 || index == shown.Count - 1) return false;
					target = shown[index + 1];
					break;
				case UltraTreeAction.PrevNode:
					if (index <= 0) return false;
					target = shown[index - 1];
					break;
				case UltraTreeAction.FirstNode:
					if (shown.Count == 0) return false;
					target = shown[0];
					break;
				case UltraTreeAction.LastNode:
					if (shown.Count == 0) return false;
					target = shown[shown.Count - 1];
					break;
				case UltraTreeAction.ParentNode:
					if (active == null || active.Parent == null) return false;
					target = active.Parent;
					break;
				case UltraTreeAction.ExpandNode:
					// A node with no child nodes yet expands where it shows an expansion box (its children may be added as it expands).
					if (active == null || active.Expanded || !active.HasNodes && this.GetExpansionBounds(active).IsEmpty) return false;
					active.Expanded = true;
					return active.Expanded;
				case UltraTreeAction.CollapseNode:
					if (active == null || !active.Expanded) return false;
					active.Expanded = false;
					return !active.Expanded;
				case UltraTreeAction.ToggleExpansion:
					if (active == null || !active.HasNodes) return false;
					active.Expanded = !active.Expanded;
					return true;
				case UltraTreeAction.SelectActiveNode:
					if (active == null) return false;
					if (control && active.Selected)
						this.selectedNodes.Remove(active);
					else if (control || shift)
						this.selectedNodes.Add(active);
					else
						active.Selected = true;
					this.Invalidate();
					return true;
				case UltraTreeAction.BeginEdit:
					if (active == null || this.EditNode != null) return false;
					active.BeginEdit();
					return active.IsInEditMode;
				case UltraTreeAction.EndEdit:
					if (this.EditNode == null) return false;
					this.EditNode.EndEdit(false);
					return true;
				case UltraTreeAction.DeleteNodes:
					if (this.selectedNodes.Count == 0 || this.Override.AllowDelete == DefaultableBoolean.False) return false;
					foreach (UltraTreeNode node in new List<UltraTreeNode>(this.selectedNodes))
					{
						this.selectedNodes.Remove(node);
						if (node == this.activeNode)
							this.ActiveNode = null;
						node.Remove();
					}
					this.Invalidate();
					return true;
				default:
					return false;
			}

			this.ActiveNode = target;
			if (shift)
				this.selectedNodes.Add(target);
			else if (!control)
				target.Selected = true;
			return true;
		}

		/// <summary>Cuts the selected nodes that AllowCut doesn't forbid; where it forbids them all, the clipboard stays as it was.</summary>
		public void CutSelectedNodes()
		{
			List<UltraTreeNode> allowed = new List<UltraTreeNode>(this.selectedNodes).FindAll(node => this.Allows(node, o => o.AllowCut));
			if (allowed.Count == 0)
				return;
			this.clipboardNodes = allowed;
			this.clipboardIsCut = true;
		}

		/// <summary>Copies the selected nodes that AllowCopy doesn't forbid; where it forbids them all, the clipboard stays as it was.</summary>
		public void CopySelectedNodes()
		{
			List<UltraTreeNode> allowed = new List<UltraTreeNode>(this.selectedNodes).FindAll(node => this.Allows(node, o => o.AllowCopy));
			if (allowed.Count == 0)
				return;
			this.clipboardNodes = allowed.ConvertAll(node => node.Clone());
			this.clipboardIsCut = false;
		}

		/// <summary>Whether the setting, resolved from the node (its own, its nodes collection's, its level's, the tree's; the tree's for no node), is other than False.</summary>
		private bool Allows(UltraTreeNode node, Func<Override, DefaultableBoolean> setting)
		{
			return (node != null ? this.ResolveSetting(node, setting, DefaultableBoolean.Default) : setting(this.treeOverride)) != DefaultableBoolean.False;
		}

		/// <summary>Pastes into the selected node, or at the root when none is selected.</summary>
		public void PasteNodes()
		{
			this.PasteNodes(this.selectedNodes.Count > 0 ? this.selectedNodes[0] : null);
		}

		/// <summary>Pastes into the node, or at the root for null, where its AllowPaste doesn't forbid it.</summary>
		public void PasteNodes(UltraTreeNode targetNode)
		{
			if (this.clipboardNodes == null || !this.Allows(targetNode, o => o.AllowPaste))
				return;

			TreeNodesCollection target = targetNode != null ? targetNode.Nodes : this.nodes;
			foreach (UltraTreeNode node in this.clipboardNodes)
			{
				if (this.clipboardIsCut)
				{
					if (targetNode == null || !node.IsAncestorOf(targetNode))
						target.Add(node);
				}
				else
				{
					target.Add(node.Clone());
				}
			}

			if (this.clipboardIsCut)
				this.clipboardNodes = null;
		}

		public void SaveAsXml(string fileName)
		{
			this.SaveDocument().Save(fileName);
		}

		/// <summary>Writes the same layout as SaveAsXml, as one binary string.</summary>
		public void SaveAsBinary(string fileName)
		{
			using (System.IO.BinaryWriter writer = new System.IO.BinaryWriter(System.IO.File.Create(fileName)))
				writer.Write(this.SaveDocument().OuterXml);
		}

		private XmlDocument SaveDocument()
		{
			XmlDocument document = new XmlDocument();
			XmlElement root = document.CreateElement("UltraTree");
			document.AppendChild(root);
			XmlElement treeOverride = document.CreateElement("Override");
			SaveOverride(treeOverride, this.treeOverride);
			root.AppendChild(treeOverride);
			foreach (KeyValuePair<int, Override> level in this.nodeLevelOverrides.Made)
			{
				XmlElement levelOverride = document.CreateElement("LevelOverride");
				levelOverride.SetAttribute("Level", level.Key.ToString(System.Globalization.CultureInfo.InvariantCulture));
				SaveOverride(levelOverride, level.Value);
				root.AppendChild(levelOverride);
			}
			foreach (UltraTreeNode node in this.nodes)
				SaveNode(document, root, node);
			return document;
		}

		private static void SaveNode(XmlDocument document, XmlElement parent, UltraTreeNode node)
		{
			XmlElement element = document.CreateElement("Node");
			if (node.Key != null)
				element.SetAttribute("Key", node.Key);
			if (node.Text != null)
				element.SetAttribute("Text", node.Text);
			if (node.Tag is string)
				element.SetAttribute("Tag", (string)node.Tag);
			if (node.Expanded)
				element.SetAttribute("Expanded", "True");
			if (node.HasOverride)
				SaveOverride(element, node.Override);
			parent.AppendChild(element);
			if (node.HasNodes)
				foreach (UltraTreeNode child in node.Nodes)
					SaveNode(document, element, child);
		}

		/// <summary>The override settings a layout keeps (those left at their default are not written).</summary>
		private static readonly string[] SavedSettings = { "AllowCopy", "AllowCut", "AllowDelete", "AllowPaste", "LabelEdit", "Multiline", "MaxLabelWidth", "MaxLabelHeight", "NodeSpacingBefore", "NodeSpacingAfter" };

		private static void SaveOverride(XmlElement element, Override settings)
		{
			Override defaults = new Override();
			foreach (string name in SavedSettings)
			{
				object value = typeof(Override).GetProperty(name).GetValue(settings, null);
				if (!Equals(value, typeof(Override).GetProperty(name).GetValue(defaults, null)))
					element.SetAttribute(name, Convert.ToString(value, System.Globalization.CultureInfo.InvariantCulture));
			}
		}

		/// <summary>Sets each kept setting from the element's attribute, or back to its default where the element has none.</summary>
		private static void LoadOverride(XmlElement element, Override settings)
		{
			Override defaults = new Override();
			foreach (string name in SavedSettings)
			{
				System.Reflection.PropertyInfo property = typeof(Override).GetProperty(name);
				object value = !element.HasAttribute(name) ? property.GetValue(defaults, null)
					: property.PropertyType.IsEnum ? Enum.Parse(property.PropertyType, element.GetAttribute(name))
					: Convert.ChangeType(element.GetAttribute(name), property.PropertyType, System.Globalization.CultureInfo.InvariantCulture);
				property.SetValue(settings, value, null);
			}
		}

		public void LoadFromXml(string fileName)
		{
			XmlDocument document = new XmlDocument();
			document.Load(fileName);
			this.LoadDocument(document);
		}

		/// <summary>Reads a layout written by SaveAsBinary.</summary>
		public void LoadFromBinary(string fileName)
		{
			XmlDocument document = new XmlDocument();
			using (System.IO.BinaryReader reader = new System.IO.BinaryReader(System.IO.File.OpenRead(fileName)))
				document.LoadXml(reader.ReadString());
			this.LoadDocument(document);
		}

		private void LoadDocument(XmlDocument document)
		{
			if (document.DocumentElement.Name != "UltraTree" || document.DocumentElement["Override"] == null)
				throw new FormatException("The file holds no tree layout.");
			this.selectedNodes.Clear();
			this.activeNode = null;
			this.nodes.Clear();
			LoadOverride(document.CreateElement("Override"), this.treeOverride);
			foreach (KeyValuePair<int, Override> level in this.nodeLevelOverrides.Made)
				LoadOverride(document.CreateElement("LevelOverride"), level.Value);
			foreach (XmlNode child in document.DocumentElement.ChildNodes)
			{
				XmlElement element = child as XmlElement;
				if (element != null && element.Name == "Node")
					LoadNode(this.nodes, element);
				else if (element != null && element.Name == "Override")
					LoadOverride(element, this.treeOverride);
				else if (element != null && element.Name == "LevelOverride")
					LoadOverride(element, this.nodeLevelOverrides[int.Parse(element.GetAttribute("Level"), System.Globalization.CultureInfo.InvariantCulture)]);
			}
			this.Invalidate();
		}

		private static void LoadNode(TreeNodesCollection nodes, XmlElement element)
		{
			UltraTreeNode node = new UltraTreeNode(
				element.HasAttribute("Key") ? element.GetAttribute("Key") : null,
				element.HasAttribute("Text") ? element.GetAttribute("Text") : null);
			if (element.HasAttribute("Tag"))
				node.Tag = element.GetAttribute("Tag");
			node.Expanded = element.GetAttribute("Expanded") == "True";
			LoadOverride(element, node.Override);
			nodes.Add(node);
			foreach (XmlNode child in element.ChildNodes)
			{
				XmlElement childElement = child as XmlElement;
				if (childElement != null && childElement.Name == "Node")
					LoadNode(node.Nodes, childElement);
			}
		}

		internal void OnAfterCheckSynchronizationComplete(IList<UltraTreeNode> affectedNodes)
		{
			this.Invalidate();
			EventHandler<AfterCheckSynchronizationCompleteEventArgs> handler = this.AfterCheckSynchronizationComplete;
			if (handler != null)
				handler(this, new AfterCheckSynchronizationCompleteEventArgs(affectedNodes));
		}

		/// <summary>Switches the tree's events off and on.</summary>
		public TreeEventManager EventManager { get; } = new TreeEventManager();
		public ScrollBounds ScrollBounds { get; set; }

		/// <summary>Raised when a node's Selected value changes.</summary>
		protected internal virtual void OnAfterSelect(SelectEventArgs e)
		{
			AfterNodeSelectEventHandler handler = this.AfterSelect;
			if (handler != null && this.EventManager.IsEnabled(TreeEventIds.AfterSelect))
				handler(this, e);
		}

		protected virtual void OnSelectionDragStart(EventArgs e)
		{
			EventHandler handler = this.SelectionDragStart;
			if (handler != null)
				handler(this, e);
		}

		public System.Windows.Forms.ImageList ImageList { get; set; }

		private int fontVersion;

		/// <summary>Goes up when the font changes, and differs while touch metrics apply, so cached sizes are measured again.</summary>
		internal int MetricsVersion
		{
			get { return this.fontVersion * 2 + (Infragistics.Win.Touch.UltraTouchProvider.IsTouchEnabled(this) ? 1 : 0); }
		}

		protected override void OnFontChanged(EventArgs e)
		{
			this.fontVersion++;
			base.OnFontChanged(e);
		}

		/// <summary>The size, half as large again under touch metrics.</summary>
		internal int AdjustForTouchMode(int value)
		{
			return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, value);
		}

		internal Size AdjustForTouchMode(Size size)
		{
			return new Size(this.AdjustForTouchMode(size.Width), this.AdjustForTouchMode(size.Height));
		}

		// Plain drawing: the shown nodes as indented text lines of one fixed height, each with an
		// expansion box when it has child nodes and a check box once it has a check state; the
		// mouse wheel scrolls.
		private const int NodeIndent = 16;
		private int scrollOffset;
		private int contentHeight;
		private int thumbDrag = -1;
		private UltraTreeNode dragNode;
		private Point dragStart;

		private int NodeHeight
		{
			get { return this.AdjustForTouchMode(this.Font.Height + 4); }
		}

		// Sideways scrolling: the labels are laid out scrollOffsetX to the left; a horizontal bar shows while the widest
		// label (contentWidth) reaches past the node area.
		private int scrollOffsetX;
		private int contentWidth;
		private bool horizontalBar;
		private int horizontalThumbDrag = -1;

		/// <summary>The scroll bars' sizes as the ScrollBarLook says (0: the usual width).</summary>
		private int VerticalBarWidth
		{
			get { return this.ScrollBarLook.VerticalScrollBarWidth > 0 ? this.ScrollBarLook.VerticalScrollBarWidth : ScrollBarWidth; }
		}

		private int HorizontalBarHeight
		{
			get { return this.ScrollBarLook.HorizontalScrollBarHeight > 0 ? this.ScrollBarLook.HorizontalScrollBarHeight : ScrollBarWidth; }
		}

		/// <summary>The height the nodes are shown in (above the horizontal bar).</summary>
		private int ViewHeight
		{
			get { return Math.Max(0, this.ClientSize.Height - (this.horizontalBar ? this.HorizontalBarHeight : 0)); }
		}

		/// <summary>The width the nodes are shown in (left of the vertical bar).</summary>
		private int NodeAreaWidth
		{
			get { return Math.Max(0, this.ClientSize.Width - (this.contentHeight > this.ViewHeight ? this.VerticalBarWidth : 0)); }
		}

		/// <summary>The thumb of the horizontal scroll bar: its length the part of the labels' width in view, its place the scroll position.</summary>
		private Rectangle GetHorizontalThumb(Rectangle bar)
		{
			int total = Math.Max(1, this.contentWidth);
			int length = Math.Min(bar.Width, Math.Max(12, bar.Width * bar.Width / total));
			int range = Math.Max(1, total - bar.Width);
			int left = bar.X + (bar.Width - length) * Math.Min(this.scrollOffsetX, range) / range;
			return new Rectangle(left, bar.Y, length, bar.Height);
		}

		/// <summary>The root nodes and the children of expanded nodes, top to bottom; each one's Bounds is set to its line (its spacing, label and editor height), below the column headers the view shows before it.</summary>
		private List<UltraTreeNode> GetVisibleNodes()
		{
			List<UltraTreeNode> visible = new List<UltraTreeNode>();
			AddVisibleNodes(this.nodes, visible);
			int[] heights = new int[visible.Count];
			int total = 0;
			this.FindHeadedNodes(visible);
			for (int i = 0; i < visible.Count; i++)
			{
				heights[i] = this.GetNodeSpacingBefore(visible[i]) + this.GetLabelHeight(visible[i]) + this.GetNodeSpacingAfter(visible[i]);
				total += heights[i] + (this.headedNodes.Contains(visible[i]) ? this.NodeHeight : 0);
			}
			this.contentHeight = total;
			this.scrollOffset = Math.Max(0, Math.Min(this.scrollOffset, total - this.ViewHeight));
			this.shownNodes = visible;
			this.columnWidths.Clear();
			int top = -this.scrollOffset;
			for (int i = 0; i < visible.Count; i++)
			{
				if (this.headedNodes.Contains(visible[i]))
					top += this.NodeHeight;
				int indent = visible[i].Level * this.Indent - this.scrollOffsetX;
				visible[i].Bounds = new Rectangle(indent, top, Math.Max(0, this.ClientSize.Width - indent), heights[i]);
				top += heights[i];
			}
			return visible;
		}

		private int GetNodeSpacingBefore(UltraTreeNode node)
		{
			return Math.Max(0, this.ResolveSetting(node, o => o.NodeSpacingBefore, -1));
		}

		private int GetNodeSpacingAfter(UltraTreeNode node)
		{
			return Math.Max(0, this.ResolveSetting(node, o => o.NodeSpacingAfter, -1));
		}

		/// <summary>The editor the node shows its text through: its resolved Editor (or its EditorControl's editor) while UseEditor resolves to True, else null.</summary>
		internal EmbeddableEditorBase GetNodeEditor(UltraTreeNode node)
		{
			if (this.ResolveSetting(node, o => o.UseEditor, DefaultableBoolean.Default) != DefaultableBoolean.True)
				return null;
			return this.ResolveSetting<EmbeddableEditorBase>(node, o => o.Editor ?? (o.EditorControl is IProvidesEmbeddableEditor ? ((IProvidesEmbeddableEditor)o.EditorControl).Editor : null), null);
		}

		/// <summary>The size an editor that draws its own element asks for the node, else empty.</summary>
		private Size GetEditorElementSize(UltraTreeNode node)
		{
			EmbeddableEditorBase editor = this.GetNodeEditor(node);
			if (editor == null || editor.GetEmbeddableElement(this.RootElement, editor.DefaultOwner, node, false, false, true, false, null) == null)
				return Size.Empty;
			return editor.GetSizeFor(editor.DefaultOwner, node);
		}

		private int GetLabelHeight(UltraTreeNode node)
		{
			Size editorSize = this.GetEditorElementSize(node);
			if (editorSize.Height > 0)
				return editorSize.Height;
			// A node showing cells is as high as the highest PreferredCellSize of its shown columns.
			UltraTreeColumnSet cellSet = this.GetCellColumnSet(node);
			int cellHeight = 0;
			if (cellSet != null)
				foreach (UltraTreeNodeColumn column in cellSet.Columns)
					if (column.Visible && !IsChapteredColumn(column))
						cellHeight = Math.Max(cellHeight, column.LayoutInfo.PreferredCellSize.Height);
			// Captions above the cells (free-form LabelPosition Top) take a line of their own.
			if (cellSet != null && !this.IsColumnView && cellSet.LabelPosition == NodeLayoutLabelPosition.Top)
				cellHeight = Math.Max(cellHeight, this.NodeHeight) + this.Font.Height;
			if (cellHeight > this.NodeHeight)
				return cellHeight;
			if (this.ResolveSetting(node, o => o.Multiline, DefaultableBoolean.Default) == DefaultableBoolean.True)
			{
				int maxWidth = this.ResolveSetting(node, o => o.MaxLabelWidth, -1);
				int maxHeight = this.ResolveSetting(node, o => o.MaxLabelHeight, -1);
				Size size = TextRenderer.MeasureText(this.GetLabelText(node), this.Font, new Size(maxWidth > 0 ? maxWidth : int.MaxValue, 0), TextFormatFlags.WordBreak | TextFormatFlags.NoPrefix);
				int height = size.Height + 4;
				return Math.Max(this.NodeHeight, maxHeight > 0 ? Math.Min(height, maxHeight) : height);
			}
			return this.NodeHeight;
		}

		/// <summary>What the node's label shows: in the free-form and Outlook Express views, a node with cell values shows its column set's visible cells (in the free-form view each after its column's caption unless the set's LabelPosition is None; formatted, a value list's text for its value); else its text.</summary>
		internal string GetLabelText(UltraTreeNode node)
		{
			UltraTreeColumnSet columnSet = this.GetShownColumnSet(node);
			if (columnSet == null)
				return this.GetDisplayText(node);
			List<string> parts = new List<string>();
			bool anyValue = false;
			foreach (UltraTreeNodeColumn column in columnSet.Columns)
			{
				object value = node.GetCellValue(column);
				anyValue |= value != null;
				if (!column.Visible || IsChapteredColumn(column))
					continue;
				string text = GetCellText(node, column);
				parts.Add(columnSet.LabelPosition == NodeLayoutLabelPosition.None || this.IsColumnView ? text : (column.Text ?? column.Key) + ": " + text);
			}
			return anyValue ? string.Join("   ", parts) : this.GetDisplayText(node);
		}

		/// <summary>The cell's value as shown: formatted by the column's Format, a value list's text for its value.</summary>
		private static string GetCellText(UltraTreeNode node, UltraTreeNodeColumn column)
		{
			object value = node.GetCellValue(column);
			int index = -1;
			return value == null || value == DBNull.Value ? string.Empty
				: column.ValueList != null ? column.ValueList.GetText(value, ref index) ?? value.ToString()
				: value is IFormattable && !string.IsNullOrEmpty(column.Format) ? ((IFormattable)value).ToString(column.Format, null)
				: value.ToString();
		}

		/// <summary>The column set whose cells the node shows: its set in the free-form and column views; in the default view the
		/// set of its bound band's key in ColumnSets (the designer's layout of the band); else null.</summary>
		private UltraTreeColumnSet GetShownColumnSet(UltraTreeNode node)
		{
			UltraTreeColumnSet columnSet = node.DisplayColumnSetResolved;
			if (this.ViewStyle == ViewStyle.FreeForm || this.IsColumnView)
				return columnSet;
			return this.ViewStyle == ViewStyle.Default && columnSet != null && node.BandName != null && columnSet.Key == node.BandName && this.ColumnSettings.ColumnSets.Contains(columnSet) ? columnSet : null;
		}

		/// <summary>Whether the view shows the cells side by side without captions (the Outlook Express, Grid and cross-tab views; the first two name the columns in headers, UltraTree.ColumnHeaders.cs).</summary>
		private bool IsColumnView
		{
			get { return this.ViewStyle == ViewStyle.OutlookExpress || this.ViewStyle == ViewStyle.Grid || this.ViewStyle == ViewStyle.CrossTabView; }
		}

		/// <summary>A column of a bound list field that holds a list (a child band): it shows no cell.</summary>
		private static bool IsChapteredColumn(UltraTreeNodeColumn column)
		{
			return column.DataType != null && typeof(System.Collections.IList).IsAssignableFrom(column.DataType);
		}

		// Cells: in the free-form and Outlook Express views a node with cell values shows the visible columns of its
		// column set as cells side by side, each (free-form, unless the set's LabelPosition is None) after (Top: below) its
		// column's caption. A column is as wide as its PreferredCellSize, else as its widest text among the shown
		// nodes; AutoFitColumns ResizeAllColumns (Outlook Express view) stretches the cells to the tree's width.
		private const int CellGap = 3;
		private List<UltraTreeNode> shownNodes = new List<UltraTreeNode>();
		private readonly Dictionary<UltraTreeNodeColumn, int> columnWidths = new Dictionary<UltraTreeNodeColumn, int>();

		/// <summary>The column set whose cells the node shows, or null where it shows its text.</summary>
		private UltraTreeColumnSet GetCellColumnSet(UltraTreeNode node)
		{
			UltraTreeColumnSet columnSet = this.GetShownColumnSet(node);
			if (columnSet == null || this.GetNodeEditor(node) != null)
				return null;
			foreach (UltraTreeNodeColumn column in columnSet.Columns)
				if (node.GetCellValue(column) != null)
					return columnSet;
			return null;
		}

		/// <summary>The widest of the column's header caption (but in the free-form view, which shows captions as labels) and its cells' texts among the nodes that show its set, with the cell's padding.</summary>
		internal int MeasureColumn(UltraTreeNodeColumn column, IEnumerable<UltraTreeNode> nodes)
		{
			// A column edited through a hosted control is at least as wide as the control wants to be.
			Infragistics.Win.UltraWinEditors.UltraControlContainerEditor container = column.EditorComponent as Infragistics.Win.UltraWinEditors.UltraControlContainerEditor;
			int width = container != null && container.EditingControl != null ? Math.Max(20, container.EditingControl.PreferredSize.Width) : 20;
			if (this.ViewStyle != ViewStyle.FreeForm)
				width = Math.Max(width, TextRenderer.MeasureText(column.Text ?? column.Key ?? string.Empty, this.Font, Size.Empty, TextFormatFlags.NoPrefix).Width + 6);
			foreach (UltraTreeNode node in nodes)
				if (node.DisplayColumnSetResolved == column.ColumnSet)
					width = Math.Max(width, TextRenderer.MeasureText(GetCellText(node, column), this.Font, Size.Empty, TextFormatFlags.NoPrefix).Width + 6);
			return width;
		}

		/// <summary>Every node of the tree, parents first.</summary>
		internal List<UltraTreeNode> AllNodes()
		{
			List<UltraTreeNode> all = new List<UltraTreeNode>();
			Stack<TreeNodesCollection> pending = new Stack<TreeNodesCollection>();
			pending.Push(this.nodes);
			while (pending.Count > 0)
				foreach (UltraTreeNode node in pending.Pop())
				{
					all.Add(node);
					if (node.HasNodes)
						pending.Push(node.Nodes);
				}
			return all;
		}

		private sealed class CellPlace
		{
			public UltraTreeNodeColumn Column;
			public string Caption;
			public int LabelWidth, CellWidth;
			public bool CaptionAbove;
		}

		/// <summary>The node's shown cells left to right: each column's caption (where labels show) and cell widths. In the Outlook Express
		/// view the first cell of a node with the headers' column set gives up its indent, so that the cells line up under the headers at every level.</summary>
		private List<CellPlace> GetCellPlaces(UltraTreeNode node, UltraTreeColumnSet columnSet, int available)
		{
			List<CellPlace> places = new List<CellPlace>();
			bool labels = !this.IsColumnView && columnSet.LabelPosition != NodeLayoutLabelPosition.None;
			int total = 0, indent = 0;
			foreach (UltraTreeNode headed in this.headedNodes)
				if (this.ViewStyle == ViewStyle.OutlookExpress && this.GetCellColumnSet(headed) == columnSet)
					indent = (node.Level - headed.Level) * this.Indent;
			available += indent;
			foreach (UltraTreeNodeColumn column in columnSet.Columns)
			{
				if (!column.Visible || IsChapteredColumn(column))
					continue;
				int width;
				if (!this.columnWidths.TryGetValue(column, out width))
				{
					width = column.LayoutInfo.PreferredCellSize.Width > 0 ? column.LayoutInfo.PreferredCellSize.Width : this.MeasureColumn(column, this.shownNodes);
					this.columnWidths[column] = width;
				}
				string caption = labels ? (column.Text ?? column.Key) + ":" : null;
				CellPlace place = new CellPlace { Column = column, Caption = caption, LabelWidth = caption != null ? TextRenderer.MeasureText(caption, this.Font, Size.Empty, TextFormatFlags.NoPrefix).Width + 2 : 0, CellWidth = width };
				// LabelPosition Top: the caption above the cell, the cell as wide as the wider of the two.
				if (caption != null && columnSet.LabelPosition == NodeLayoutLabelPosition.Top)
				{
					place.CellWidth = Math.Max(place.CellWidth, place.LabelWidth);
					place.LabelWidth = 0;
					place.CaptionAbove = true;
				}
				places.Add(place);
				total += place.LabelWidth + place.CellWidth + CellGap;
			}
			if (this.IsColumnView && (this.ColumnSettings.AutoFitColumns == AutoFitColumns.ResizeAllColumns || this.ColumnSettings.AutoFitColumns == AutoFitColumns.All) && total > 0 && available > places.Count * (CellGap + 8))
			{
				int room = available - places.Count * CellGap, given = 0;
				for (int i = 0; i < places.Count; i++)
				{
					places[i].CellWidth = i == places.Count - 1 ? room - given : (int)((long)places[i].CellWidth * room / (total - places.Count * CellGap));
					given += places[i].CellWidth;
				}
			}
			if (places.Count > 0)
				places[0].CellWidth = Math.Max(0, places[0].CellWidth - indent);
			return places;
		}

		/// <summary>The element of one cell in a node's label (its context the cell): the column's caption, then the cell.</summary>
		private sealed class NodeCellUIElement : UIElement
		{
			public NodeCellUIElement(UIElement parent, UltraTreeNodeCell cell, string caption, int labelWidth, int captionHeight) : base(parent)
			{
				this.PrimaryContext = cell;
				this.Caption = caption;
				this.LabelWidth = labelWidth;
				this.CaptionHeight = captionHeight;
			}

			public readonly string Caption;
			public readonly int LabelWidth;

			/// <summary>The height of the caption's line above the cell (LabelPosition Top), else 0.</summary>
			public readonly int CaptionHeight;

			public UltraTreeNodeCell Cell
			{
				get { return (UltraTreeNodeCell)this.PrimaryContext; }
			}

			/// <summary>The cell's own area, right of its caption (or below it).</summary>
			public Rectangle CellRect
			{
				get { return new Rectangle(this.Rect.X + this.LabelWidth, this.Rect.Y + this.CaptionHeight, Math.Max(0, this.Rect.Width - this.LabelWidth), Math.Max(0, this.Rect.Height - this.CaptionHeight)); }
			}
		}

		/// <summary>The node's text as its editor shows it: a value-list item's text for its value, or the owner mask's leading literal text before the value.</summary>
		internal string GetDisplayText(UltraTreeNode node)
		{
			string text = node.Text ?? string.Empty;
			EmbeddableEditorBase editor = this.GetNodeEditor(node);
			EmbeddableEditorOwnerBase owner = editor != null ? editor.DefaultOwner : null;
			if (owner == null)
				return text;
			ValueList list = owner.GetValueList(node) as ValueList;
			if (list != null)
			{
				foreach (ValueListItem item in list.ValueListItems)
					if (item.DataValue != null && item.DataValue.ToString() == text)
						return item.DisplayText;
				return text;
			}
			string prefix = this.GetMaskPrefix(node);
			return prefix.Length > 0 && !text.StartsWith(prefix, StringComparison.Ordinal) ? prefix + text : text;
		}

		/// <summary>The mask the owner of the node's masked (or date) editor gives the node, or null.</summary>
		private string GetEditMask(UltraTreeNode node)
		{
			EmbeddableEditorBase editor = this.GetNodeEditor(node);
			string mask = null;
			UltraWinMaskedEdit.MaskMode dataMode, displayMode, clipMode;
			if (editor is EditorWithMask && editor.DefaultOwner != null)
				editor.DefaultOwner.GetMaskInfo(node, out mask, out dataMode, out displayMode, out clipMode);
			return string.IsNullOrEmpty(mask) ? null : mask;
		}

		/// <summary>The literal characters at the start of the mask the node's editor owner gives (escaped characters taken as they are), when the display includes literals.</summary>
		private string GetMaskPrefix(UltraTreeNode node)
		{
			EmbeddableEditorBase editor = this.GetNodeEditor(node);
			if (!(editor is EditorWithMask) || editor.DefaultOwner == null)
				return string.Empty;
			string mask;
			UltraWinMaskedEdit.MaskMode dataMode, displayMode, clipMode;
			editor.DefaultOwner.GetMaskInfo(node, out mask, out dataMode, out displayMode, out clipMode);
			if (string.IsNullOrEmpty(mask) || displayMode == UltraWinMaskedEdit.MaskMode.Raw)
				return string.Empty;
			System.Text.StringBuilder prefix = new System.Text.StringBuilder();
			for (int i = 0; i < mask.Length; i++)
			{
				char c = mask[i];
				if (c == '\\' && i + 1 < mask.Length)
					prefix.Append(mask[++i]);
				else if ("#9Aa&C?nmdyhs{<>$".IndexOf(c) >= 0)
					break;
				else
					prefix.Append(c);
			}
			return prefix.ToString();
		}

		private UIElement rootElement;
		private readonly Dictionary<UltraTreeNode, EmbeddableUIElementBase> editorElements = new Dictionary<UltraTreeNode, EmbeddableUIElementBase>();

		/// <summary>The element covering the tree.</summary>
		public UIElement UIElement
		{
			get
			{
				UIElement root = this.RootElement;
				root.DirtyChildElements(false);
				return root;
			}
		}

		/// <summary>Measures and draws the nodes again.</summary>
		public void RefreshMetrics()
		{
			this.PerformLayout();
			this.Invalidate();
		}

		/// <summary>The element covering the tree, the parent of the editors' elements.</summary>
		private UIElement RootElement
		{
			get
			{
				if (this.rootElement == null)
					this.rootElement = new TreeUIElement(this);
				this.rootElement.Rect = this.ClientRectangle;
				return this.rootElement;
			}
		}

		private sealed class TreeUIElement : ControlUIElementBase
		{
			private readonly UltraTree tree;

			public TreeUIElement(UltraTree tree) : base(tree, tree, false)
			{
				this.tree = tree;
			}

			protected override void PositionChildElements()
			{
				this.ChildElements.Clear();
				this.tree.CreateElements(this);
			}
		}

		/// <summary>The element of one node's line (the node is its context): the area before the node (its level's indents, expansion indicator, check box), then its selectable area (its text).</summary>
		private sealed class TreeNodeUIElement : UIElement
		{
			public TreeNodeUIElement(UIElement parent, UltraTreeNode node) : base(parent)
			{
				this.PrimaryContext = node;
			}
		}

		/// <summary>The element of a node's check box.</summary>
		private sealed class NodeCheckBoxUIElement : UIElement
		{
			public NodeCheckBoxUIElement(UIElement parent) : base(parent)
			{
			}
		}

		private int ScrollBarWidth
		{
			get { return this.AdjustForTouchMode(16); }
		}

		/// <summary>The sizes of a node's expansion box and check box (larger under touch metrics).</summary>
		private int ExpansionSize
		{
			get { return this.AdjustForTouchMode(9); }
		}

		private int CheckSize
		{
			get { return this.AdjustForTouchMode(13); }
		}

		/// <summary>Asks the creation filter before an element's children are made (true skips the tree's own), makes them, asks it after, then does the same for each child still there.</summary>
		private void CreateElements(UIElement element)
		{
			IUIElementCreationFilter filter = this.CreationFilter;
			if (filter == null || !filter.BeforeCreateChildElements(element))
				this.CreateDefaultChildElements(element);
			if (filter != null)
				filter.AfterCreateChildElements(element);
			foreach (UIElement child in new List<UIElement>(element.ChildElements))
				if (child.Parent == element)
					this.CreateElements(child);
		}

		/// <summary>The tree's own children of an element, placed inside its rectangle: the node area and (while the nodes are taller than the tree) a vertical scroll bar; a line element for each node in view (from the row's start); the area before the node (the levels' indents, its expansion indicator and check box), then its text.</summary>
		private void CreateDefaultChildElements(UIElement element)
		{
			Rectangle rect = element.Rect;
			if (element is TreeUIElement)
			{
				List<UltraTreeNode> visible = this.GetVisibleNodes();
				// The bars are as wide as the ScrollBarLook says (0: the usual width). A horizontal bar shows while the
				// widest label reaches past the node area.
				int barWidth = this.VerticalBarWidth;
				int barHeight = this.HorizontalBarHeight;
				int widest = 0;
				foreach (UltraTreeNode node in visible)
					widest = Math.Max(widest, this.GetLabelBounds(node).Right + this.scrollOffsetX);
				this.contentWidth = widest;
				bool scroll = this.contentHeight > rect.Height;
				bool hscroll = widest > rect.Width - (scroll ? barWidth : 0);
				scroll = this.contentHeight > rect.Height - (hscroll ? barHeight : 0);
				hscroll = widest > rect.Width - (scroll ? barWidth : 0);
				int width = Math.Max(0, rect.Width - (scroll ? barWidth : 0));
				int height = Math.Max(0, rect.Height - (hscroll ? barHeight : 0));
				int maxOffsetX = Math.Max(0, widest - width);
				if (hscroll != this.horizontalBar || this.scrollOffsetX > maxOffsetX)
				{
					this.horizontalBar = hscroll;
					this.scrollOffsetX = Math.Min(this.scrollOffsetX, maxOffsetX);
					this.GetVisibleNodes();
				}
				element.ChildElements.Add(new NodeClientAreaUIElement(element) { Rect = new Rectangle(rect.X, rect.Y, width, height) });
				if (scroll)
					element.ChildElements.Add(new VerticalScrollbarUIElement(element) { Rect = new Rectangle(rect.X + width, rect.Y, rect.Width - width, height) });
				if (hscroll)
					element.ChildElements.Add(new HorizontalScrollbarUIElement(element) { Rect = new Rectangle(rect.X, rect.Y + height, width, rect.Height - height) });
			}
			else if (element is NodeClientAreaUIElement)
			{
				foreach (UltraTreeNode node in this.GetVisibleNodes())
				{
					Rectangle line = node.Bounds;
					if (line.Bottom < rect.Top || line.Top > rect.Bottom)
						continue;
					int rowStart = line.X - node.Level * this.Indent;
					element.ChildElements.Add(new TreeNodeUIElement(element, node) { Rect = new Rectangle(rect.X + rowStart, line.Y, Math.Max(0, rect.Width - rowStart), line.Height) });
				}
			}
			else if (element is TreeNodeUIElement)
			{
				UltraTreeNode node = (UltraTreeNode)element.PrimaryContext;
				Rectangle label = this.GetLabelBounds(node);
				int imageWidth = this.GetNodeImage(node) != null ? NodeImageWidth : 0;
				int preWidth = label.X - imageWidth - (node.Bounds.X - node.Level * this.Indent);
				element.ChildElements.Add(new PreNodeAreaUIElement(element) { Rect = new Rectangle(rect.X, rect.Y, preWidth, rect.Height) });
				element.ChildElements.Add(new NodeSelectableAreaUIElement(element, node) { Rect = new Rectangle(rect.X + preWidth, label.Y, imageWidth + label.Width, label.Height) });
			}
			else if (element is PreNodeAreaUIElement)
			{
				// The node's expansion indicator and check box stand after the indents of its level.
				UltraTreeNode node = (UltraTreeNode)element.GetContext(typeof(UltraTreeNode), true);
				int x = rect.X + node.Level * this.Indent;
				if (!this.GetExpansionBounds(node).IsEmpty)
					element.ChildElements.Add(new ExpansionIndicatorUIElement(element) { Rect = new Rectangle(x + 3, rect.Y + (rect.Height - this.ExpansionSize) / 2, this.ExpansionSize, this.ExpansionSize) });
				if (this.ShowsCheck(node))
					element.ChildElements.Add(new NodeCheckBoxUIElement(element) { Rect = new Rectangle(x + NodeIndent, rect.Y + (rect.Height - this.CheckSize) / 2, this.CheckSize, this.CheckSize) });
			}
			else if (element is NodeSelectableAreaUIElement)
			{
				UltraTreeNode node = ((NodeSelectableAreaUIElement)element).Node;
				Image image = this.GetNodeImage(node);
				int imageWidth = image != null ? NodeImageWidth : 0;
				if (image != null)
					element.ChildElements.Add(new ImageUIElement(element, image) { Rect = new Rectangle(rect.X, rect.Y + (rect.Height - 16) / 2, 16, 16) });
				element.ChildElements.Add(new NodeTextUIElement(element) { Rect = new Rectangle(rect.X + imageWidth, rect.Y, Math.Max(0, rect.Width - imageWidth), rect.Height), Text = this.GetLabelText(node) });
			}
			else if (element is NodeTextUIElement)
			{
				UltraTreeNode node = (UltraTreeNode)element.GetContext(typeof(UltraTreeNode), true);
				UltraTreeColumnSet columnSet = node != null ? this.GetCellColumnSet(node) : null;
				int x = rect.X;
				if (columnSet != null)
					foreach (CellPlace place in this.GetCellPlaces(node, columnSet, this.NodeAreaWidth - rect.X))
					{
						element.ChildElements.Add(new NodeCellUIElement(element, node.Cells[place.Column], place.Caption, place.LabelWidth, place.CaptionAbove ? this.Font.Height : 0) { Rect = new Rectangle(x, rect.Y, place.LabelWidth + place.CellWidth, rect.Height) });
						x += place.LabelWidth + place.CellWidth + CellGap;
					}
			}
		}

		/// <summary>The tree's elements made again for its nodes, scroll position and size now.</summary>
		private UIElement LaidOutElements()
		{
			UIElement root = this.RootElement;
			root.DirtyChildElements(false);
			root.VerifyChildElements();
			return root;
		}

		/// <summary>Asks the draw filter whether it takes the phase of the element; true when it drew it (the tree then leaves that phase out).</summary>
		private bool FilterDraws(DrawPhase phase, UIElement element, AppearanceData appearance)
		{
			IUIElementDrawFilter filter = this.DrawFilter;
			if (filter == null)
				return false;
			UIElementDrawParams drawParams = new UIElementDrawParams { Graphics = this.paintGraphics, Element = element, ElementDrawingRect = element.Rect, Font = this.Font, AppearanceData = appearance, DrawPhase = phase };
			return (filter.GetPhasesToFilter(ref drawParams) & phase) != 0 && filter.DrawElement(phase, ref drawParams);
		}

		private Graphics paintGraphics;

		/// <summary>The area of the node's label (or of its editor's element) within its line.</summary>
		internal Rectangle GetLabelBounds(UltraTreeNode node)
		{
			Rectangle line = node.Bounds;
			Rectangle checkBox = this.GetCheckBoxBounds(node);
			int textX = line.X + NodeIndent + (checkBox.IsEmpty ? 0 : checkBox.Width + 3) + (this.GetNodeImage(node) != null ? NodeImageWidth : 0);
			int top = line.Y + this.GetNodeSpacingBefore(node);
			int height = Math.Max(0, line.Height - this.GetNodeSpacingBefore(node) - this.GetNodeSpacingAfter(node));
			Size editorSize = this.GetEditorElementSize(node);
			if (editorSize.Width > 0)
				return new Rectangle(textX, top, editorSize.Width, height);
			UltraTreeColumnSet columnSet = this.GetCellColumnSet(node);
			if (columnSet != null)
			{
				int cellsWidth = 0;
				foreach (CellPlace place in this.GetCellPlaces(node, columnSet, this.NodeAreaWidth - textX))
					cellsWidth += place.LabelWidth + place.CellWidth + CellGap;
				return new Rectangle(textX, top, cellsWidth, height);
			}
			int maxWidth = this.ResolveSetting(node, o => o.MaxLabelWidth, -1);
			bool multiline = this.ResolveSetting(node, o => o.Multiline, DefaultableBoolean.Default) == DefaultableBoolean.True;
			Size textSize;
			using (Font font = this.CreateNodeFont(node))
				textSize = TextRenderer.MeasureText(multiline ? this.GetLabelText(node) : OneLine(this.GetLabelText(node)), font ?? this.Font, new Size(multiline && maxWidth > 0 ? maxWidth : int.MaxValue, 0), (multiline ? TextFormatFlags.WordBreak : TextFormatFlags.SingleLine) | TextFormatFlags.NoPrefix);
			int width = textSize.Width + 4 + (this.ShowsEditorButton(node) ? 16 : 0);
			if (maxWidth > 0)
				width = Math.Min(width, maxWidth);
			return new Rectangle(textX, top, Math.Max(0, width), height);
		}

		/// <summary>The node's label font: the tree's font with the font data of the node's resolved appearance, null where that changes nothing.</summary>
		private Font CreateNodeFont(UltraTreeNode node)
		{
			AppearanceData appearance = new AppearanceData();
			AppearancePropFlags requested = AppearancePropFlags.FontData;
			this.ResolveNodeAppearance(node, ref appearance, ref requested);
			return AppearancePainting.CreateFont(this.Font, appearance.FontData);
		}

		private const int NodeImageWidth = 18;

		/// <summary>The image shown before the node's text: its first left image (an image, or an index into the tree's ImageList), else the Image of its resolved expanded (while expanded) or node appearance.</summary>
		internal Image GetNodeImage(UltraTreeNode node)
		{
			object image = node.LeftImages.Count > 0 ? node.LeftImages[0] : null;
			if (image == null && node.Expanded)
				image = this.ResolveSetting<object>(node, o => o.ExpandedNodeAppearance.Image, null);
			if (image == null)
				image = this.ResolveSetting<object>(node, o => o.NodeAppearance.Image, null);
			if (image is int && this.ImageList != null && (int)image >= 0 && (int)image < this.ImageList.Images.Count)
				return this.ImageList.Images[(int)image];
			return image as Image;
		}

		/// <summary>A text with its line breaks as spaces, for a label drawn on one line.</summary>
		private static string OneLine(string text)
		{
			return text.Replace("\r\n", " ").Replace('\r', ' ').Replace('\n', ' ');
		}

		/// <summary>A drop-down button is shown for list and date editors when ShowEditorButtons resolves to Always, or to ActiveAndHotTracked on the active node and the node under the mouse
		/// (EditMode shows it only in the edit control).</summary>
		private bool ShowsEditorButton(UltraTreeNode node)
		{
			EmbeddableEditorBase editor = this.GetNodeEditor(node);
			ShowEditorButtons show = this.ResolveSetting(node, o => o.ShowEditorButtons, ShowEditorButtons.Default);
			return (editor is EditorWithCombo || editor is DateTimeEditor)
				&& (show == ShowEditorButtons.Always || show == ShowEditorButtons.ActiveAndHotTracked && (node == this.activeNode || node == this.hotNode));
		}

		/// <summary>The node's resolved appearance: its own, its nodes collection's, its level's, then the tree's node appearance (before it, the hot-tracking appearance for the node under the mouse where HotTracking resolves to True, the selected, active and expanded appearances of a node in that state).</summary>
		internal void ResolveNodeAppearance(UltraTreeNode node, ref AppearanceData appearance, ref AppearancePropFlags requestedProps)
		{
			bool hot = node == this.hotNode && this.ResolveSetting(node, o => o.HotTracking, DefaultableBoolean.Default) == DefaultableBoolean.True;
			Override[] overrides = this.OverridesOf(node);
			foreach (Override o in overrides)
			{
				if (o == null)
					continue;
				if (hot)
					this.MergeWatched(ref appearance, o.HotTrackingNodeAppearance, ref requestedProps);
				if (node.Selected)
					this.MergeWatched(ref appearance, o.SelectedNodeAppearance, ref requestedProps);
				if (node == this.activeNode)
					this.MergeWatched(ref appearance, o.ActiveNodeAppearance, ref requestedProps);
			}
			// A selected node's highlight (where no appearance above gives a back colour) comes before its expanded and node appearances, its text
			// in the highlight's text colour unless a selected appearance gives one.
			if (node.Selected && (requestedProps & AppearancePropFlags.BackColor) != 0)
			{
				appearance.BackColor = SystemColors.Highlight;
				requestedProps &= ~AppearancePropFlags.BackColor;
				if (appearance.ForeColor.IsEmpty)
					appearance.ForeColor = SystemColors.HighlightText;
				requestedProps &= ~AppearancePropFlags.ForeColor;
			}
			foreach (Override o in overrides)
			{
				if (o == null)
					continue;
				if (node.Expanded && node.HasNodes)
					this.MergeWatched(ref appearance, o.ExpandedNodeAppearance, ref requestedProps);
				this.MergeWatched(ref appearance, o.NodeAppearance, ref requestedProps);
			}
			if ((requestedProps & AppearancePropFlags.ForeColor) != 0 && appearance.ForeColor.IsEmpty)
				appearance.ForeColor = this.ForeColor;
			requestedProps &= ~(AppearancePropFlags.ForeColor | AppearancePropFlags.BorderColor);
		}

		private readonly HashSet<Appearance> watchedAppearances = new HashSet<Appearance>();

		/// <summary>Merges the appearance into the resolved one; a later change of the appearance draws the tree again.</summary>
		private void MergeWatched(ref AppearanceData data, Appearance appearance, ref AppearancePropFlags requestedProps)
		{
			if (this.watchedAppearances.Add(appearance))
				appearance.Changed += (sender, e) => this.Invalidate();
			AppearanceData.Merge(ref data, appearance, ref requestedProps);
		}

		internal UIElementBorderStyle ResolveBorderStyleNode(UltraTreeNode node)
		{
			return this.ResolveSetting(node, o => o.BorderStyleNode, UIElementBorderStyle.Default);
		}

		internal bool IsLabelEditable(UltraTreeNode node)
		{
			return this.ResolveSetting(node, o => o.LabelEdit, DefaultableBoolean.Default) == DefaultableBoolean.True;
		}

		// Label editing: a text box (a drop-down list for a value-list editor, a list of colours for a colour editor, a date editor or masked edit control for a date or masked editor) over the label.
		private Control labelEditor;
		private UltraTreeNode editNode;
		private ValueList editList;

		internal UltraTreeNode EditNode
		{
			get { return this.editNode; }
		}

		/// <summary>Starts editing the node's label when its LabelEdit resolves to True; false otherwise.</summary>
		internal bool BeginLabelEdit(UltraTreeNode node)
		{
			if (this.editNode != null)
				this.EndLabelEdit(false);
			if (node == null || node.Control != this || !this.IsLabelEditable(node))
				return false;
			this.EnsureVisible(node);
			Rectangle label = this.GetLabelBounds(node);
			EmbeddableEditorBase editor = this.GetNodeEditor(node);
			// The edit control has the editor's drop-down button (a font name editor's list of names) unless ShowEditorButtons resolves to Never.
			bool button = this.ResolveSetting(node, o => o.ShowEditorButtons, ShowEditorButtons.Default) != ShowEditorButtons.Never;
			this.editList = editor != null && editor.DefaultOwner != null ? editor.DefaultOwner.GetValueList(node) as ValueList : editor is FontNameEditor && button ? ((FontNameEditor)editor).ValueList : null;
			string mask = this.GetEditMask(node);
			if (this.editList != null)
			{
				ComboBox combo = new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList };
				foreach (ValueListItem item in this.editList.ValueListItems)
					combo.Items.Add(item.DisplayText);
				combo.SelectedItem = this.GetDisplayText(node);
				this.labelEditor = combo;
			}
			else if (editor is ColorPickerEditor && button)
			{
				// A colour editor drops down the named colours, each with its swatch; the node takes the picked colour's name.
				ComboBox combo = new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList, DrawMode = DrawMode.OwnerDrawFixed };
				foreach (KnownColor known in Enum.GetValues(typeof(KnownColor)))
					if (!Color.FromKnownColor(known).IsSystemColor)
						combo.Items.Add(known.ToString());
				combo.DrawItem += OnColorItemDraw;
				combo.SelectedItem = this.GetDisplayText(node);
				this.labelEditor = combo;
			}
			else if (editor is DateTimeEditor)
			{
				// A date editor edits in a date editor control: the owner's mask lays the date out, its drop-down calendar (where the button shows) picks a date.
				UltraWinEditors.UltraDateTimeEditor picker = new UltraWinEditors.UltraDateTimeEditor { MaskInput = mask, Font = this.Font, DropDownButtonDisplayStyle = button ? Infragistics.Win.ButtonDisplayStyle.Always : Infragistics.Win.ButtonDisplayStyle.Never };
				DateTime date;
				if (DateTime.TryParse(node.Text, out date))
					picker.Value = date;
				this.labelEditor = picker;
			}
			else if (mask != null)
			{
				// A masked editor edits in a masked edit control: the owner's mask refuses what doesn't fit it.
				this.labelEditor = new UltraWinMaskedEdit.UltraMaskedEdit { InputMask = mask, PromptChar = '_', Value = node.Text, BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle };
			}
			else
			{
				bool multiline = this.ResolveSetting(node, o => o.Multiline, DefaultableBoolean.Default) == DefaultableBoolean.True;
				this.labelEditor = new TextBox { Text = this.GetDisplayText(node), Multiline = multiline, BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle };
			}
			this.labelEditor.Font = this.Font;
			this.labelEditor.Bounds = new Rectangle(label.X, label.Y, Math.Max(label.Width, 150), Math.Max(label.Height, this.labelEditor.PreferredSize.Height));
			this.labelEditor.KeyDown += this.OnLabelEditorKeyDown;
			// A date picker loses the focus to its own drop-down calendar: its edit ends where the focus leaves it for another control.
			if (this.labelEditor is DateTimePicker)
				this.labelEditor.Leave += this.OnLabelEditorLostFocus;
			else
				this.labelEditor.LostFocus += this.OnLabelEditorLostFocus;
			this.editNode = node;
			this.Controls.Add(this.labelEditor);
			this.labelEditor.Focus();
			if (editor is ColorPickerEditor && button)
				((ComboBox)this.labelEditor).DroppedDown = true;
			return true;
		}

		/// <summary>Drops the label's edit control down: a list its items, a date editor its calendar (which BeforeDropDown can cancel).</summary>
		private void DropDownLabelEditor()
		{
			if (this.labelEditor is ComboBox)
				((ComboBox)this.labelEditor).DroppedDown = true;
			else if (this.labelEditor is UltraWinEditors.UltraDateTimeEditor)
				((UltraWinEditors.UltraDateTimeEditor)this.labelEditor).DropDown();
		}

		/// <summary>Draws a colour of the colour editor's list: its swatch and its name.</summary>
		private static void OnColorItemDraw(object sender, DrawItemEventArgs e)
		{
			e.DrawBackground();
			if (e.Index < 0)
				return;
			string name = (string)((ComboBox)sender).Items[e.Index];
			Rectangle swatch = new Rectangle(e.Bounds.X + 2, e.Bounds.Y + 2, 20, Math.Max(0, e.Bounds.Height - 4));
			using (SolidBrush brush = new SolidBrush(Color.FromName(name)))
				e.Graphics.FillRectangle(brush, swatch);
			e.Graphics.DrawRectangle(SystemPens.ControlDark, swatch);
			TextRenderer.DrawText(e.Graphics, name, e.Font, new Rectangle(swatch.Right + 4, e.Bounds.Y, Math.Max(0, e.Bounds.Right - swatch.Right - 4), e.Bounds.Height), e.ForeColor, TextFormatFlags.VerticalCenter | TextFormatFlags.Left);
		}

		/// <summary>Ends the label edit; unless cancelled the node takes the edited text (a list item's value as text) and AfterLabelEdit is raised.</summary>
		internal void EndLabelEdit(bool cancel)
		{
			UltraTreeNode node = this.editNode;
			Control editorControl = this.labelEditor;
			if (node == null)
				return;
			this.editNode = null;
			this.labelEditor = null;
			editorControl.LostFocus -= this.OnLabelEditorLostFocus;
			editorControl.Leave -= this.OnLabelEditorLostFocus;
			if (!cancel)
			{
				ComboBox combo = editorControl as ComboBox;
				if (combo != null)
				{
					if (combo.SelectedIndex >= 0)
					{
						object value = this.editList != null ? this.editList.ValueListItems[combo.SelectedIndex].DataValue : combo.SelectedItem;
						node.Text = value != null ? value.ToString() : null;
					}
				}
				else
				{
					// A masked edit's text is taken without its prompts.
					UltraWinMaskedEdit.UltraMaskedEdit masked = editorControl as UltraWinMaskedEdit.UltraMaskedEdit;
					node.Text = masked != null ? masked.Text.Replace(masked.PromptChar.ToString(), string.Empty) : editorControl.Text;
				}
			}
			this.Controls.Remove(editorControl);
			editorControl.Dispose();
			this.Invalidate();
			if (!cancel && this.AfterLabelEdit != null)
				this.AfterLabelEdit(this, new NodeEventArgs(node));
		}

		/// <summary>The control the label is being edited in, or null.</summary>
		internal Control LabelEditor
		{
			get { return this.labelEditor; }
		}

		private void OnLabelEditorKeyDown(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Escape)
			{
				e.Handled = true;
				this.EndLabelEdit(true);
				this.Focus();
			}
			else if (e.KeyCode == Keys.Enter && !(e.Shift && sender is TextBox && ((TextBox)sender).Multiline))
			{
				e.Handled = true;
				e.SuppressKeyPress = true;
				this.EndLabelEdit(false);
				this.Focus();
			}
		}

		private void OnLabelEditorLostFocus(object sender, EventArgs e)
		{
			if (sender == this.labelEditor && !(sender is ComboBox && ((ComboBox)sender).DroppedDown))
				this.EndLabelEdit(false);
		}

		/// <summary>Scrolls so that the node's line is inside the tree.</summary>
		internal void EnsureVisible(UltraTreeNode node)
		{
			this.GetVisibleNodes();
			if (node.Bounds.Top < 0)
				this.scrollOffset += node.Bounds.Top;
			else if (node.Bounds.Bottom > this.ViewHeight)
				this.scrollOffset += Math.Min(node.Bounds.Top, node.Bounds.Bottom - this.ViewHeight);
			this.GetVisibleNodes();
		}

		/// <summary>Whether the node is shown and its line lies inside the tree, as the last layout placed it.</summary>
		internal bool IsInView(UltraTreeNode node)
		{
			return this.shownNodes.Contains(node) && node.Bounds.Top >= 0 && node.Bounds.Bottom <= this.ViewHeight;
		}

		protected override bool IsInputKey(Keys keyData)
		{
			Keys key = keyData & Keys.KeyCode;
			return keyData == Keys.F2 || (keyData & Keys.Alt) == 0 && (key == Keys.Up || key == Keys.Down || key == Keys.Left || key == Keys.Right) || base.IsInputKey(keyData);
		}

		/// <summary>The tree's action for a navigation key, as PerformAction does it: Up/Down the previous/next node, Home/End the first/last,
		/// Left collapses the active node (else goes to its parent), Right expands it (else goes to its first child); null for other keys.</summary>
		private UltraTreeAction? NavigationAction(Keys key)
		{
			UltraTreeNode active = this.activeNode;
			switch (key)
			{
				case Keys.Up: return UltraTreeAction.PrevNode;
				case Keys.Down: return UltraTreeAction.NextNode;
				case Keys.Home: return UltraTreeAction.FirstNode;
				case Keys.End: return UltraTreeAction.LastNode;
				case Keys.Left: return active != null && active.Expanded && active.HasNodes ? UltraTreeAction.CollapseNode : UltraTreeAction.ParentNode;
				case Keys.Right: return active != null && active.Expanded && active.HasNodes ? UltraTreeAction.NextNode : UltraTreeAction.ExpandNode;
				default: return null;
			}
		}

		/// <summary>F2 edits the active cell, else the active node's label. Ctrl+X and Ctrl+C cut and copy the selected nodes, Ctrl+V pastes under the active node, where AllowCut, AllowCopy and AllowPaste don't forbid it.
		/// The arrow keys, Home and End move the active node or expand and collapse it through PerformAction (Shift adds to the selection, Control moves without selecting); the first key activates the first node where none is active.</summary>
		protected override void OnKeyDown(KeyEventArgs e)
		{
			base.OnKeyDown(e);
			UltraTreeAction? action = e.Alt ? null : this.NavigationAction(e.KeyCode);
			if (action != null && !e.Handled)
			{
				if (this.activeNode == null && action != UltraTreeAction.LastNode)
					action = UltraTreeAction.FirstNode;
				e.Handled = this.PerformAction(action.Value, e.Shift, e.Control);
				if (this.activeNode != null)
				{
					this.EnsureVisible(this.activeNode);
					this.Invalidate();
				}
			}
			else if (e.KeyCode == Keys.F2 && this.activeCell != null && this.activeCell.Node == this.activeNode)
				e.Handled = this.BeginCellEdit(this.activeCell);
			else if (e.KeyCode == Keys.F2 && this.activeNode != null)
				e.Handled = this.BeginLabelEdit(this.activeNode);
			else if (e.Control && (e.KeyCode == Keys.X || e.KeyCode == Keys.C) && this.selectedNodes.Count > 0)
			{
				if (e.KeyCode == Keys.X)
					this.CutSelectedNodes();
				else
					this.CopySelectedNodes();
				e.Handled = true;
			}
			else if (e.Control && e.KeyCode == Keys.V && this.activeNode != null)
			{
				this.PasteNodes(this.activeNode);
				e.Handled = true;
			}
		}

		private static void AddVisibleNodes(TreeNodesCollection nodes, List<UltraTreeNode> visible)
		{
			foreach (UltraTreeNode node in nodes)
			{
				if (!node.Visible)
					continue;
				visible.Add(node);
				if (node.Expanded && node.HasNodes)
					AddVisibleNodes(node.Nodes, visible);
			}
		}

		/// <summary>The node's expansion box: shown when it has child nodes, always where its indicator setting is Always, and while it is collapsed where the setting is CheckOnExpand (its children may be added as it expands).</summary>
		private Rectangle GetExpansionBounds(UltraTreeNode node)
		{
			Rectangle line = node.Bounds;
			ShowExpansionIndicator indicator = this.ResolveSetting(node, o => o.ShowExpansionIndicator, ShowExpansionIndicator.Default);
			bool shown = indicator != ShowExpansionIndicator.Never && (node.HasNodes || indicator == ShowExpansionIndicator.Always || (indicator == ShowExpansionIndicator.CheckOnExpand && !node.Expanded));
			return shown ? new Rectangle(line.X + 3, line.Y + (line.Height - this.ExpansionSize) / 2, this.ExpansionSize, this.ExpansionSize) : Rectangle.Empty;
		}

		/// <summary>Raised before a node expands; a cancel keeps it collapsed.</summary>
		public event BeforeNodeChangedEventHandler BeforeExpand;

		/// <summary>Raised before a node collapses; a cancel keeps it expanded.</summary>
		public event BeforeNodeChangedEventHandler BeforeCollapse;

		/// <summary>Raises BeforeCollapse; true when a handler cancelled the collapse.</summary>
		internal bool OnBeforeCollapse(UltraTreeNode node)
		{
			if (this.BeforeCollapse == null)
				return false;
			CancelableNodeEventArgs e = new CancelableNodeEventArgs(node);
			this.BeforeCollapse(this, e);
			return e.Cancel;
		}

		/// <summary>Raises BeforeExpand; true when a handler cancelled the expansion.</summary>
		internal bool OnBeforeExpand(UltraTreeNode node)
		{
			if (this.BeforeExpand == null)
				return false;
			CancelableNodeEventArgs e = new CancelableNodeEventArgs(node);
			this.BeforeExpand(this, e);
			return e.Cancel;
		}

		/// <summary>A node shows a check box (an option button for the OptionButton style) while its resolved NodeStyle is a check box, synchronized or option button style; its check state is kept under other styles.</summary>
		private bool ShowsCheck(UltraTreeNode node)
		{
			NodeStyle style = this.ResolveSetting(node, o => o.NodeStyle, NodeStyle.Default);
			return style == NodeStyle.CheckBox || style == NodeStyle.CheckBoxTriState || style == NodeStyle.OptionButton || style == NodeStyle.Synchronized;
		}

		private Rectangle GetCheckBoxBounds(UltraTreeNode node)
		{
			Rectangle line = node.Bounds;
			return this.ShowsCheck(node) ? new Rectangle(line.X + NodeIndent, line.Y + (line.Height - this.CheckSize) / 2, this.CheckSize, this.CheckSize) : Rectangle.Empty;
		}

		/// <summary>The overrides a node's settings and appearances resolve from, first to last: its own, its nodes collection's, its level's, the tree's (null where not made).</summary>
		private Override[] OverridesOf(UltraTreeNode node)
		{
			return new[] { node.HasOverride ? node.Override : null, node.ParentNodesCollection != null ? node.ParentNodesCollection.OwnOverride : null, this.nodeLevelOverrides.Find(node.Level), this.treeOverride };
		}

		/// <summary>The node's own setting, then its nodes collection's, its level's, then the tree's.</summary>
		internal T ResolveSetting<T>(UltraTreeNode node, Func<Override, T> setting, T defaultValue)
		{
			foreach (Override o in this.OverridesOf(node))
			{
				if (o != null && !Equals(setting(o), defaultValue))
					return setting(o);
			}
			return defaultValue;
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			this.paintGraphics = e.Graphics;
			try
			{
				this.PaintElement(e.Graphics, this.LaidOutElements());
			}
			finally
			{
				this.paintGraphics = null;
			}
		}

		/// <summary>Draws an element of the tree and its children (the draw filter may take over the phases it asks for).</summary>
		private void PaintElement(Graphics graphics, UIElement element)
		{
			if (this.FilterDraws(DrawPhase.BeforeDrawElement, element, new AppearanceData()))
				return;
			if (element is ExpansionIndicatorUIElement)
			{
				UltraTreeNode node = (UltraTreeNode)element.GetContext(typeof(UltraTreeNode), true);
				Rectangle expansion = element.Rect;
				int middleX = expansion.X + expansion.Width / 2, middleY = expansion.Y + expansion.Height / 2;
				graphics.DrawRectangle(SystemPens.ControlDark, expansion);
				graphics.DrawLine(SystemPens.ControlText, expansion.Left + 2, middleY, expansion.Right - 2, middleY);
				if (!node.Expanded)
					graphics.DrawLine(SystemPens.ControlText, middleX, expansion.Top + 2, middleX, expansion.Bottom - 2);
			}
			else if (element is NodeCheckBoxUIElement)
			{
				UltraTreeNode node = (UltraTreeNode)element.GetContext(typeof(UltraTreeNode), true);
				if (this.ResolveSetting(node, o => o.NodeStyle, NodeStyle.Default) == NodeStyle.OptionButton)
					ControlPaint.DrawRadioButton(graphics, element.Rect, (node.CheckedState == CheckState.Checked ? ButtonState.Checked : ButtonState.Normal) | ButtonState.Flat);
				else if (node.CheckedState == CheckState.Indeterminate)
					ControlPaint.DrawMixedCheckBox(graphics, element.Rect, ButtonState.Checked | ButtonState.Flat);
				else
					ControlPaint.DrawCheckBox(graphics, element.Rect, (node.CheckedState == CheckState.Checked ? ButtonState.Checked : ButtonState.Normal) | ButtonState.Flat);
			}
			else if (element is NodeTextUIElement)
			{
				this.PaintNodeText(graphics, (NodeTextUIElement)element);
			}
			else if (element is ImageUIElement && !this.FilterDraws(DrawPhase.BeforeDrawImage, element, new AppearanceData()))
			{
				graphics.DrawImage(((ImageUIElement)element).Image, element.Rect);
			}
			else if (element is NodeCellUIElement)
			{
				this.PaintCell(graphics, (NodeCellUIElement)element);
			}
			else if (element is NodeClientAreaUIElement)
			{
				this.PaintColumnHeaders(graphics);
			}
			else if (element is HorizontalScrollbarUIElement || element is VerticalScrollbarUIElement)
			{
				Rectangle bar = element.Rect;
				Rectangle thumb = element is HorizontalScrollbarUIElement ? this.GetHorizontalThumb(bar) : this.GetScrollThumb(bar);
				// A ScrollBarLook view style other than Default, or its track and thumb colours, draw the bar in that look.
				if (!StyleLook.PaintTrack(graphics, bar, thumb, this.ScrollBarLook))
				{
					graphics.FillRectangle(SystemBrushes.ScrollBar, bar);
					ControlPaint.DrawBorder(graphics, thumb, SystemColors.ControlDark, ButtonBorderStyle.Solid);
					thumb.Inflate(-1, -1);
					graphics.FillRectangle(SystemBrushes.ControlDark, thumb);
				}
			}
			foreach (UIElement child in element.ChildElements)
				this.PaintElement(graphics, child);
			NodeSelectableAreaUIElement area = element as NodeSelectableAreaUIElement;
			if (area != null && area.Node == this.activeNode && this.Focused && area.Rect.Width > 0 && !this.FilterDraws(DrawPhase.BeforeDrawFocus, element, new AppearanceData()))
			{
				ControlPaint.DrawFocusRectangle(graphics, area.Rect);
				this.FilterDraws(DrawPhase.AfterDrawFocus, element, new AppearanceData());
			}
			this.FilterDraws(DrawPhase.AfterDrawElement, element, new AppearanceData());
		}

		/// <summary>The thumb of the vertical scroll bar: its length the part of the nodes in view, its place the scroll position.</summary>
		private Rectangle GetScrollThumb(Rectangle bar)
		{
			int total = Math.Max(1, this.contentHeight);
			int length = Math.Max(12, bar.Height * this.ViewHeight / total);
			int range = Math.Max(1, total - this.ViewHeight);
			int top = bar.Y + (bar.Height - length) * Math.Min(this.scrollOffset, range) / range;
			return new Rectangle(bar.X, top, bar.Width, length);
		}

		/// <summary>A node's label: its editor's element where the editor draws one, else its back colour, border and text in its resolved appearance.</summary>
		private void PaintNodeText(Graphics graphics, NodeTextUIElement element)
		{
			UltraTreeNode node = (UltraTreeNode)element.GetContext(typeof(UltraTreeNode), true);
			Rectangle label = element.Rect;
			EmbeddableEditorBase editor = this.GetNodeEditor(node);
			EmbeddableUIElementBase previous;
			this.editorElements.TryGetValue(node, out previous);
			EmbeddableUIElementBase editorElement = editor != null ? editor.GetEmbeddableElement(this.RootElement, editor.DefaultOwner, node, false, false, true, false, previous) : null;
			if (editorElement != null)
			{
				// An editor with an element of its own draws the node (its border, foreground and child elements).
				this.editorElements[node] = editorElement;
				editorElement.Rect = label;
				editorElement.DrawElement(graphics);
				return;
			}
			AppearanceData appearance = new AppearanceData();
			AppearancePropFlags requested = AppearancePropFlags.BackColor | AppearancePropFlags.ForeColor | AppearancePropFlags.BorderColor;
			this.ResolveNodeAppearance(node, ref appearance, ref requested);
			if (!appearance.BackColor.IsEmpty && !this.FilterDraws(DrawPhase.BeforeDrawBackColor, element, appearance))
			{
				using (SolidBrush brush = new SolidBrush(appearance.BackColor))
					graphics.FillRectangle(brush, label);
			}
			DrawLabelBorder(graphics, label, this.ResolveBorderStyleNode(node), appearance.BorderColor);
			Rectangle textBounds = label;
			if (this.ShowsEditorButton(node))
			{
				Rectangle button = new Rectangle(label.Right - 16, label.Y + 1, 16, Math.Max(0, label.Height - 2));
				ControlPaint.DrawComboButton(graphics, button, ButtonState.Flat);
				textBounds.Width = Math.Max(0, textBounds.Width - 16);
			}
			if (this.FilterDraws(DrawPhase.BeforeDrawForeground, element, appearance) || element.ChildElements.Count > 0)
				return;
			bool multiline = this.ResolveSetting(node, o => o.Multiline, DefaultableBoolean.Default) == DefaultableBoolean.True;
			using (Font font = AppearancePainting.CreateFont(this.Font, appearance.FontData))
				TextRenderer.DrawText(graphics, multiline ? element.Text : OneLine(element.Text), font ?? this.Font, textBounds, appearance.ForeColor.IsEmpty ? this.ForeColor : appearance.ForeColor,
					TextFormatFlags.Left | TextFormatFlags.NoPrefix | TextFormatFlags.EndEllipsis | (multiline ? TextFormatFlags.WordBreak | TextFormatFlags.Top : TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine));
		}

		/// <summary>A label's or cell's border in the style (none for Default and None; Dotted dotted, else solid), in the colour given, else ControlDark.</summary>
		private static void DrawLabelBorder(Graphics graphics, Rectangle rect, UIElementBorderStyle style, Color color)
		{
			if (style == UIElementBorderStyle.Default || style == UIElementBorderStyle.None || rect.Width <= 0 || rect.Height <= 0)
				return;
			using (Pen pen = new Pen(color.IsEmpty ? SystemColors.ControlDark : color))
			{
				if (style == UIElementBorderStyle.Dotted)
					pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot;
				graphics.DrawRectangle(pen, rect.X, rect.Y, rect.Width - 1, rect.Height - 1);
			}
		}

		/// <summary>A cell: its caption (where labels show, left of it or above it) in the node's colour, then its value on the cell's resolved appearance (aligned by its TextHAlign), with the border its BorderStyleCell asks for (Default: solid in the Grid view, else none); the active cell has a focus rectangle while the tree has the focus.</summary>
		private void PaintCell(Graphics graphics, NodeCellUIElement element)
		{
			UltraTreeNodeCell cell = element.Cell;
			AppearanceData nodeAppearance = new AppearanceData();
			AppearancePropFlags nodeRequested = AppearancePropFlags.ForeColor;
			this.ResolveNodeAppearance(cell.Node, ref nodeAppearance, ref nodeRequested);
			Color nodeForeColor = nodeAppearance.ForeColor.IsEmpty ? this.ForeColor : nodeAppearance.ForeColor;
			TextFormatFlags flags = TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.NoPrefix;
			if (element.LabelWidth > 0 || element.CaptionHeight > 0)
				TextRenderer.DrawText(graphics, element.Caption, this.Font, new Rectangle(element.Rect.X, element.Rect.Y, element.CaptionHeight > 0 ? element.Rect.Width : element.LabelWidth, element.CaptionHeight > 0 ? element.CaptionHeight : element.Rect.Height), nodeForeColor, flags);
			Rectangle rect = element.CellRect;
			if (rect.Width <= 0 || rect.Height <= 0)
				return;
			AppearanceData appearance = new AppearanceData();
			AppearancePropFlags requested = AppearancePropFlags.BackColor | AppearancePropFlags.ForeColor | AppearancePropFlags.BorderColor;
			this.ResolveCellAppearance(cell, ref appearance, ref requested);
			if (!appearance.BackColor.IsEmpty)
			{
				bool vertical = appearance.BackGradientStyle.ToString().Contains("Vertical"), horizontal = appearance.BackGradientStyle.ToString().Contains("Horizontal");
				using (Brush brush = !appearance.BackColor2.IsEmpty && (vertical || horizontal)
					? (Brush)new System.Drawing.Drawing2D.LinearGradientBrush(rect, appearance.BackColor, appearance.BackColor2, vertical ? System.Drawing.Drawing2D.LinearGradientMode.Vertical : System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
					: new SolidBrush(appearance.BackColor))
					graphics.FillRectangle(brush, rect);
			}
			UIElementBorderStyle border = this.ResolveBorderStyleCell(cell.Column);
			DrawLabelBorder(graphics, rect, border == UIElementBorderStyle.Default && this.ViewStyle == ViewStyle.Grid ? UIElementBorderStyle.Solid : border, appearance.BorderColor);
			TextFormatFlags align = appearance.TextHAlign == HAlign.Center ? TextFormatFlags.HorizontalCenter : appearance.TextHAlign == HAlign.Right ? TextFormatFlags.Right : TextFormatFlags.Left;
			using (Font font = appearance.CreateFont(this.Font))
				TextRenderer.DrawText(graphics, GetCellText(cell.Node, cell.Column), font ?? this.Font, Rectangle.Inflate(rect, -2, 0), appearance.ForeColor.IsEmpty ? nodeForeColor : appearance.ForeColor, flags | align | TextFormatFlags.EndEllipsis);
			if (cell == this.activeCell && this.Focused)
				ControlPaint.DrawFocusRectangle(graphics, rect);
		}

		/// <summary>The cell's appearance: while it is the active cell, the active cell appearance of its column, its column set and the tree's column settings; then its own, its column's, its column set's and the column settings' cell appearance.</summary>
		private void ResolveCellAppearance(UltraTreeNodeCell cell, ref AppearanceData appearance, ref AppearancePropFlags requested)
		{
			UltraTreeColumnSet columnSet = cell.Column.ColumnSet;
			if (cell == this.activeCell)
			{
				this.MergeWatched(ref appearance, cell.Column.ActiveCellAppearance, ref requested);
				if (columnSet != null)
					this.MergeWatched(ref appearance, columnSet.ActiveCellAppearance, ref requested);
				this.MergeWatched(ref appearance, this.ColumnSettings.ActiveCellAppearance, ref requested);
			}
			if (cell.OwnAppearance != null)
				this.MergeWatched(ref appearance, cell.OwnAppearance, ref requested);
			this.MergeWatched(ref appearance, cell.Column.CellAppearance, ref requested);
			if (columnSet != null)
				this.MergeWatched(ref appearance, columnSet.CellAppearance, ref requested);
			this.MergeWatched(ref appearance, this.ColumnSettings.CellAppearance, ref requested);
		}

		/// <summary>The first set of the column's, its column set's and the column settings' BorderStyleCell.</summary>
		private UIElementBorderStyle ResolveBorderStyleCell(UltraTreeNodeColumn column)
		{
			UIElementBorderStyle style = column.BorderStyleCell;
			if (style == UIElementBorderStyle.Default && column.ColumnSet != null)
				style = column.ColumnSet.BorderStyleCell;
			return style == UIElementBorderStyle.Default ? this.ColumnSettings.BorderStyleCell : style;
		}

		// Cell editing: a text box over the cell while it is edited.
		private TextBox cellEditor;
		private UltraTreeNodeCell editCell;
		private System.Windows.Forms.ToolTip cellTip;
		private UltraTreeNodeCell tipCell;

		/// <summary>Whether the cell can be edited: the first set of the cell's AllowEdit and its node's, column's, column set's and the column settings' AllowCellEdit; none set: Disabled.</summary>
		internal AllowCellEdit ResolveAllowCellEdit(UltraTreeNodeCell cell)
		{
			UltraTreeColumnSet columnSet = cell.Column.ColumnSet;
			foreach (AllowCellEdit value in new[] { cell.AllowEdit, cell.Node.AllowCellEdit, cell.Column.AllowCellEdit, columnSet != null ? columnSet.AllowCellEdit : AllowCellEdit.Default, this.ColumnSettings.AllowCellEdit })
				if (value != AllowCellEdit.Default)
					return value;
			return AllowCellEdit.Disabled;
		}

		/// <summary>The shown element of the cell (laid out now), or null.</summary>
		private NodeCellUIElement FindCellElement(UltraTreeNodeCell cell)
		{
			return this.LaidOutElements().GetDescendant(typeof(NodeCellUIElement), cell) as NodeCellUIElement;
		}

		/// <summary>Makes the cell active and edits it in a text box over it (its column's MaxLength; read-only for ReadOnly) when it is shown and AllowCellEdit resolves to Full or ReadOnly; false otherwise.</summary>
		internal bool BeginCellEdit(UltraTreeNodeCell cell)
		{
			this.EndCellEdit(false);
			this.EndLabelEdit(false);
			AllowCellEdit allow = cell != null && cell.Node.Control == this ? this.ResolveAllowCellEdit(cell) : AllowCellEdit.Disabled;
			if (allow != AllowCellEdit.Full && allow != AllowCellEdit.ReadOnly)
				return false;
			this.EnsureVisible(cell.Node);
			NodeCellUIElement element = this.FindCellElement(cell);
			if (element == null)
				return false;
			Rectangle rect = element.CellRect;
			// A cell past either side of the node area is scrolled into view first.
			int shift = rect.Right > this.NodeAreaWidth ? Math.Min(rect.X, rect.Right - this.NodeAreaWidth) : Math.Min(0, rect.X);
			if (shift != 0)
			{
				this.scrollOffsetX = Math.Max(0, this.scrollOffsetX + shift);
				this.GetVisibleNodes();
				element = this.FindCellElement(cell);
				rect = element.CellRect;
			}
			// A control container editor of the column hosts its editing control over the cell.
			Infragistics.Win.UltraWinEditors.UltraControlContainerEditor container = cell.Column.EditorComponent as Infragistics.Win.UltraWinEditors.UltraControlContainerEditor;
			if (container != null && container.EditingControl != null && allow == AllowCellEdit.Full)
			{
				this.ActiveCell = cell;
				container.EditCell(this, rect, cell.Value, GetCellText(cell.Node, cell.Column), edited => this.CommitCellValue(cell, edited), back => this.TabFromCell(cell, back));
				return true;
			}
			object value = cell.Value;
			TextBox box = new TextBox { Text = value == null || value == DBNull.Value ? string.Empty : Convert.ToString(value, System.Globalization.CultureInfo.CurrentCulture), ReadOnly = allow == AllowCellEdit.ReadOnly, BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle, Font = this.Font, AcceptsTab = true };
			if (cell.Column.MaxLength > 0)
				box.MaxLength = cell.Column.MaxLength;
			box.Bounds = new Rectangle(rect.X, rect.Y, Math.Max(rect.Width, 40), Math.Max(rect.Height, box.PreferredSize.Height));
			box.PreviewKeyDown += (sender, e) => e.IsInputKey |= e.KeyCode == Keys.Tab;
			box.KeyDown += this.OnCellEditorKeyDown;
			box.LostFocus += this.OnCellEditorLostFocus;
			this.cellEditor = box;
			this.editCell = cell;
			this.ActiveCell = cell;
			this.Controls.Add(box);
			box.Focus();
			box.SelectAll();
			return true;
		}

		/// <summary>The cell being edited, or null.</summary>
		internal UltraTreeNodeCell EditCell
		{
			get { return this.editCell; }
		}

		/// <summary>The text box the cell is being edited in, or null.</summary>
		internal TextBox CellEditor
		{
			get { return this.cellEditor; }
		}

		/// <summary>Ends the cell's edit; unless cancelled (or read-only) the cell takes the text as a value of its column's data type (text that doesn't convert is dropped) and a bound node's item the value of its field.</summary>
		internal void EndCellEdit(bool cancel)
		{
			TextBox box = this.cellEditor;
			UltraTreeNodeCell cell = this.editCell;
			if (box == null)
				return;
			this.cellEditor = null;
			this.editCell = null;
			box.LostFocus -= this.OnCellEditorLostFocus;
			if (!cancel && !box.ReadOnly)
			{
				object old = cell.Value;
				Type type = cell.Column.DataType ?? (old != null && old != DBNull.Value ? old.GetType() : typeof(string));
				object value = null;
				bool converted = true;
				try
				{
					value = box.Text.Length == 0 && type != typeof(string) ? (object)DBNull.Value
						: System.ComponentModel.TypeDescriptor.GetConverter(type).ConvertFromString(null, System.Globalization.CultureInfo.CurrentCulture, box.Text);
				}
				catch (Exception ex) when (ex is FormatException || ex is NotSupportedException || ex.InnerException is FormatException || ex.InnerException is OverflowException)
				{
					converted = false;
				}
				if (converted)
					this.CommitCellValue(cell, value);
			}
			this.Controls.Remove(box);
			box.Dispose();
			this.Invalidate();
		}

		/// <summary>The cell takes the edited value (null as DBNull) and a bound node's item the value of its field.</summary>
		private void CommitCellValue(UltraTreeNodeCell cell, object value)
		{
			if (value == null)
				value = DBNull.Value;
			if (Equals(value, cell.Value))
				return;
			cell.Value = value;
			System.ComponentModel.PropertyDescriptor field = cell.Node.ListObject != null ? System.ComponentModel.TypeDescriptor.GetProperties(cell.Node.ListObject).Find(cell.Column.Key, false) : null;
			if (field != null && !field.IsReadOnly)
			{
				field.SetValue(cell.Node.ListObject, value);
				if (cell.Node.ListObject is System.ComponentModel.IEditableObject)
					((System.ComponentModel.IEditableObject)cell.Node.ListObject).EndEdit();
			}
			this.Invalidate();
		}

		/// <summary>Escape drops the edit, Enter keeps it; Tab keeps it and (TabNavigation NextControl) moves to the next control, else edits the next editable cell (Shift: the one before).</summary>
		private void OnCellEditorKeyDown(object sender, KeyEventArgs e)
		{
			UltraTreeNodeCell cell = this.editCell;
			if (e.KeyCode == Keys.Escape || e.KeyCode == Keys.Enter)
			{
				e.Handled = e.SuppressKeyPress = true;
				this.EndCellEdit(e.KeyCode == Keys.Escape);
				this.Focus();
			}
			else if (e.KeyCode == Keys.Tab && cell != null)
			{
				e.Handled = e.SuppressKeyPress = true;
				this.EndCellEdit(false);
				this.TabFromCell(cell, e.Shift);
			}
		}

		/// <summary>Tab from the cell (TabNavigation NextControl) moves to the next control, else edits the next editable cell (back: the one before).</summary>
		private void TabFromCell(UltraTreeNodeCell cell, bool back)
		{
			if (this.ColumnSettings.TabNavigation != TabNavigation.NextControl)
			{
				// The shown cells in order, node by node.
				List<UltraTreeNodeCell> cells = new List<UltraTreeNodeCell>();
				foreach (UltraTreeNode node in this.GetVisibleNodes())
				{
					UltraTreeColumnSet columnSet = this.GetCellColumnSet(node);
					if (columnSet != null)
						foreach (CellPlace place in this.GetCellPlaces(node, columnSet, 0))
							cells.Add(node.Cells[place.Column]);
				}
				int index = cells.IndexOf(cell);
				for (int i = index + (back ? -1 : 1); index >= 0 && i >= 0 && i < cells.Count; i += back ? -1 : 1)
				{
					AllowCellEdit allow = this.ResolveAllowCellEdit(cells[i]);
					if (allow == AllowCellEdit.Full || allow == AllowCellEdit.ReadOnly)
					{
						this.ActiveNode = cells[i].Node;
						this.BeginCellEdit(cells[i]);
						return;
					}
				}
			}
			if (this.Parent != null)
				this.Parent.SelectNextControl(this, !back, true, true, true);
		}

		private void OnCellEditorLostFocus(object sender, EventArgs e)
		{
			if (sender == this.cellEditor)
				this.EndCellEdit(false);
		}

		/// <summary>Over a cell whose text is cut off, a tip shows the text unless TipStyleCell (the first set of the column's, its column set's and the column settings') is Hide.</summary>
		private void UpdateCellTip(Point point, UltraTreeNode hover)
		{
			UltraTreeNode node;
			NodeCellUIElement element = hover != null && this.cellEditor == null && this.GetCellColumnSet(hover) != null ? this.ElementAt(point, out node) as NodeCellUIElement : null;
			UltraTreeNodeCell cell = element != null ? element.Cell : null;
			string text = cell != null ? GetCellText(cell.Node, cell.Column) : null;
			if (cell != null)
			{
				TipStyleCell style = cell.Column.TipStyleCell;
				if (style == TipStyleCell.Default && cell.Column.ColumnSet != null)
					style = cell.Column.ColumnSet.TipStyleCell;
				if (style == TipStyleCell.Default)
					style = this.ColumnSettings.TipStyleCell;
				if (style == TipStyleCell.Hide || TextRenderer.MeasureText(text, this.Font, Size.Empty, TextFormatFlags.NoPrefix).Width <= element.CellRect.Width - 4)
					cell = null;
			}
			if (cell == this.tipCell)
				return;
			this.tipCell = cell;
			if (this.cellTip == null)
				this.cellTip = new System.Windows.Forms.ToolTip();
			if (cell == null)
				this.cellTip.Hide(this);
			else
				this.cellTip.Show(text, this, element.CellRect.X, element.CellRect.Bottom + 2);
		}

		/// <summary>The element under the point and the node it belongs to (null where none).</summary>
		private UIElement ElementAt(Point point, out UltraTreeNode node)
		{
			UIElement element = this.LaidOutElements().ElementFromPoint(point);
			node = element != null ? element.GetContext(typeof(UltraTreeNode), true) as UltraTreeNode : null;
			return element;
		}

		/// <summary>A left press on an expansion box toggles the node's expansion, on a check box toggles its check; elsewhere on a node it selects it (unless its selection type is None), makes it active and may start a drag.</summary>
		protected override void OnMouseDown(MouseEventArgs e)
		{
			this.Focus();
			this.dragNode = null;
			this.thumbDrag = -1;
			this.horizontalThumbDrag = -1;
			UltraTreeNode elementNode;
			UIElement element = this.ElementAt(e.Location, out elementNode);
			if (element is HorizontalScrollbarUIElement && e.Button == MouseButtons.Left)
			{
				// A press on the thumb drags it; beside it scrolls by a page.
				Rectangle thumb = this.GetHorizontalThumb(element.Rect);
				if (thumb.Contains(e.Location))
					this.horizontalThumbDrag = e.X - thumb.X;
				else
					this.scrollOffsetX = Math.Max(0, this.scrollOffsetX + (e.X < thumb.X ? -1 : 1) * Math.Max(20, element.Rect.Width - 20));
				this.horizontalBarRect = element.Rect;
				this.Invalidate();
				base.OnMouseDown(e);
				return;
			}
			if (element is VerticalScrollbarUIElement && e.Button == MouseButtons.Left)
			{
				// A press on the thumb drags it; above or below it scrolls by a page.
				Rectangle thumb = this.GetScrollThumb(element.Rect);
				if (thumb.Contains(e.Location))
					this.thumbDrag = e.Y - thumb.Y;
				else
					this.scrollOffset += (e.Y < thumb.Y ? -1 : 1) * Math.Max(this.NodeHeight, this.ViewHeight - this.NodeHeight);
				this.Invalidate();
				base.OnMouseDown(e);
				return;
			}
			UltraTreeNode node = this.GetNodeFromPoint(e.X, e.Y);
			if (node != null && e.Button == MouseButtons.Left)
			{
				if (element is ExpansionIndicatorUIElement && elementNode == node)
				{
					node.Expanded = !node.Expanded;
					this.Invalidate();
				}
				else if (element is NodeCheckBoxUIElement && elementNode == node)
				{
					NodeStyle style = this.ResolveSetting(node, o => o.NodeStyle, NodeStyle.Default);
					if (style == NodeStyle.OptionButton)
					{
						// An option button is checked and its option-button siblings cleared.
						foreach (UltraTreeNode sibling in node.ParentNodesCollection)
							if (sibling != node && sibling.CheckedState != CheckState.Unchecked && this.ResolveSetting(sibling, o => o.NodeStyle, NodeStyle.Default) == NodeStyle.OptionButton)
								sibling.CheckedState = CheckState.Unchecked;
						node.CheckedState = CheckState.Checked;
					}
					else
					{
						// Three-state boxes go on to indeterminate after checked.
						node.CheckedState = style != NodeStyle.CheckBoxTriState ? (node.CheckedState == CheckState.Checked ? CheckState.Unchecked : CheckState.Checked)
							: node.CheckedState == CheckState.Unchecked ? CheckState.Checked : node.CheckedState == CheckState.Checked ? CheckState.Indeterminate : CheckState.Unchecked;
					}
					this.Invalidate();
				}
				else if (element is NodeCellUIElement && elementNode == node)
				{
					// A click on a cell makes it active; with CellClickAction EditCell, or on the active cell, it edits it.
					UltraTreeNodeCell cell = ((NodeCellUIElement)element).Cell;
					bool wasActive = cell == this.activeCell && node == this.activeNode;
					this.ActiveNode = node;
					if (this.ResolveSetting(node, o => o.SelectionType, SelectType.Default) != SelectType.None)
						node.Selected = true;
					this.ActiveCell = cell;
					if (e.Clicks == 1 && (wasActive || this.ResolveSetting(node, o => o.CellClickAction, CellClickAction.Default) == CellClickAction.EditCell) && this.BeginCellEdit(cell))
					{
						base.OnMouseDown(e);
						return;
					}
					this.dragNode = node;
					this.dragStart = e.Location;
				}
				else
				{
					this.ActiveCell = null;
					bool onEditorButton = element is NodeTextUIElement && elementNode == node && this.ShowsEditorButton(node) && e.X >= element.Rect.Right - 16;
					// A click on the label of the node that is already active edits the label.
					if (node == this.activeNode && !onEditorButton && e.Clicks == 1 && element is NodeTextUIElement && elementNode == node && this.BeginLabelEdit(node))
					{
						base.OnMouseDown(e);
						return;
					}
					// The clicked node is active before its selection is announced, so AfterSelect handlers read it as ActiveNode.
					UltraTreeNode anchor = this.activeNode;
					this.ActiveNode = node;
					SelectType selectType = this.ResolveSetting(node, o => o.SelectionType, SelectType.Default);
					bool extended = selectType == SelectType.Extended || selectType == SelectType.ExtendedAutoDrag;
					if (extended && (ModifierKeys & (Keys.Control | Keys.Shift)) != 0)
						this.ExtendSelection(anchor, node, (ModifierKeys & Keys.Shift) != 0);
					// A press on a node of an extended selection keeps the selection, so that its nodes can be dragged together.
					else if (selectType != SelectType.None && !(extended && node.Selected))
						node.Selected = true;
					// A press on the node's editor button edits the label at once, its editor dropped down.
					if (onEditorButton && node == this.activeNode && e.Clicks == 1 && this.BeginLabelEdit(node))
					{
						this.DropDownLabelEditor();
						base.OnMouseDown(e);
						return;
					}
					this.dragNode = node;
					this.dragStart = e.Location;
				}
			}
			base.OnMouseDown(e);
		}

		/// <summary>Moving a pressed selected node further than the drag size raises SelectionDragStart.</summary>
		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove(e);
			UltraTreeNode hover = this.GetNodeFromPoint(e.X, e.Y);
			if (hover != this.hotNode)
			{
				this.hotNode = hover;
				this.Invalidate();
			}
			if (this.horizontalThumbDrag >= 0 && e.Button == MouseButtons.Left)
			{
				// The thumb follows the pointer; the labels scroll in proportion.
				Rectangle bar = this.horizontalBarRect;
				int range = Math.Max(0, this.contentWidth - bar.Width);
				int track = Math.Max(1, bar.Width - this.GetHorizontalThumb(bar).Width);
				this.scrollOffsetX = Math.Max(0, Math.Min(range, (e.X - this.horizontalThumbDrag - bar.X) * range / track));
				this.Invalidate();
				return;
			}
			if (e.Button == MouseButtons.None)
				this.UpdateCellTip(e.Location, hover);
			if (this.thumbDrag >= 0 && e.Button == MouseButtons.Left)
			{
				// The thumb follows the pointer; the nodes scroll in proportion.
				int range = Math.Max(0, this.contentHeight - this.ViewHeight);
				Rectangle thumb = this.GetScrollThumb(new Rectangle(0, 0, 0, this.ViewHeight));
				int track = Math.Max(1, this.ViewHeight - thumb.Height);
				this.scrollOffset = Math.Max(0, Math.Min(range, (e.Y - this.thumbDrag) * range / track));
				this.Invalidate();
				return;
			}
			if (this.dragNode == null || e.Button != MouseButtons.Left)
				return;
			Size dragSize = SystemInformation.DragSize;
			if (Math.Abs(e.X - this.dragStart.X) <= dragSize.Width / 2 && Math.Abs(e.Y - this.dragStart.Y) <= dragSize.Height / 2)
				return;
			UltraTreeNode node = this.dragNode;
			this.dragNode = null;
			if (node.Selected)
				this.OnSelectionDragStart(EventArgs.Empty);
		}

		private Rectangle horizontalBarRect;

		/// <summary>Control adds the node to the selection or takes it out; Shift selects the shown nodes from the anchor to it.</summary>
		private void ExtendSelection(UltraTreeNode anchor, UltraTreeNode node, bool shift)
		{
			List<UltraTreeNode> shown = this.VisibleNodeList();
			int from = anchor == null ? -1 : shown.IndexOf(anchor), to = shown.IndexOf(node);
			if (!shift)
			{
				if (node.Selected)
					this.SelectedNodes.Remove(node);
				else
					this.SelectedNodes.Add(node);
			}
			else
			{
				this.SelectedNodes.Clear();
				for (int i = Math.Min(from < 0 ? to : from, to); i <= Math.Max(from, to); i++)
					this.SelectedNodes.Add(shown[i]);
			}
			this.Invalidate();
			this.OnAfterSelect(new SelectEventArgs((SelectedNodesCollection)this.SelectedNodes.Clone()));
		}

		protected override void OnMouseUp(MouseEventArgs e)
		{
			// A press on a node of a selection that started no drag leaves that node selected alone.
			if (this.dragNode != null && this.dragNode.Selected && this.SelectedNodes.Count > 1 && (ModifierKeys & (Keys.Control | Keys.Shift)) == 0)
			{
				this.SelectedNodes.Clear();
				this.dragNode.Selected = true;
			}
			this.dragNode = null;
			this.thumbDrag = -1;
			this.horizontalThumbDrag = -1;
			base.OnMouseUp(e);
		}

		/// <summary>A double click on a node's line toggles its expansion unless its double click action is None.</summary>
		protected override void OnMouseDoubleClick(MouseEventArgs e)
		{
			base.OnMouseDoubleClick(e);
			UltraTreeNode elementNode;
			UIElement element = this.ElementAt(e.Location, out elementNode);
			UltraTreeNode node = element is VerticalScrollbarUIElement ? null : this.GetNodeFromPoint(e.X, e.Y);
			if (node == null || this.GetExpansionBounds(node).IsEmpty || e.Button != MouseButtons.Left || element is ExpansionIndicatorUIElement || element is NodeCheckBoxUIElement)
				return;
			if (this.ResolveSetting(node, o => o.NodeDoubleClickAction, NodeDoubleClickAction.Default) != NodeDoubleClickAction.None)
			{
				node.Expanded = !node.Expanded;
				this.Invalidate();
			}
		}

		protected override void OnMouseWheel(MouseEventArgs e)
		{
			base.OnMouseWheel(e);
			this.scrollOffset -= Math.Sign(e.Delta) * 3 * this.NodeHeight;
			this.GetVisibleNodes();
			this.Invalidate();
		}

		/// <summary>The node under the mouse (drawn in its hot-tracking appearance).</summary>
		private UltraTreeNode hotNode;

		protected override void OnMouseLeave(EventArgs e)
		{
			base.OnMouseLeave(e);
			this.hotNode = null;
			this.Invalidate();
		}

		/// <summary>The focus rectangle of the active node shows only while the tree has the focus.</summary>
		protected override void OnGotFocus(EventArgs e)
		{
			base.OnGotFocus(e);
			this.Invalidate();
		}

		protected override void OnLostFocus(EventArgs e)
		{
			base.OnLostFocus(e);
			this.Invalidate();
		}

		protected override void OnResize(EventArgs e)
		{
			base.OnResize(e);
			this.Invalidate();
		}
	}
}
