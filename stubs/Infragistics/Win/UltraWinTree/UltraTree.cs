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
	public class UltraTree : Control, ISupportInitialize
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
				this.Invalidate();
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
			get { return this.scrollBarLook ?? (this.scrollBarLook = new ScrollBarLook()); }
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
		public IUIElementDrawFilter DrawFilter { get; set; }
		public IUIElementCreationFilter CreationFilter { get; set; }
		public ViewStyle ViewStyle { get; set; }
		public int Indent { get; set; }
		public UltraTreeNodeCell ActiveCell { get; set; }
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

		/// <summary>Whether the tree moves the form's currency managers to the active node's row (kept as set; the stand-in moves none).</summary>
		public bool SynchronizeCurrencyManager { get; set; }

		/// <summary>Sets the data source and member and binds the tree.</summary>
		public void SetDataBinding(object dataSource, string dataMember)
		{
			this.dataSource = dataSource;
			this.DataMember = dataMember;
		}

		private void BindData()
		{
			if (this.initializing || this.dataSource == null)
				return;
			this.nodes.Clear();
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
			try
			{
				list = ListBindingHelper.GetList(this.dataSource, member) as System.Collections.IList;
			}
			catch (ArgumentException)
			{
				// A member the source doesn't have binds nothing.
				list = null;
			}
			if (list != null)
				this.AddDataNodes(this.nodes, list, member.Length > 0 ? member : ListBindingHelper.GetListName(list, null));
			this.Invalidate();
		}

		public event EventHandler<ColumnSetGeneratedEventArgs> ColumnSetGenerated;
		public event EventHandler<InitializeDataNodeEventArgs> InitializeDataNode;
		public event EventHandler<BeforeDataNodesCollectionPopulatedEventArgs> BeforeDataNodesCollectionPopulated;
		public event EventHandler<AfterDataNodesCollectionPopulatedEventArgs> AfterDataNodesCollectionPopulated;

		/// <summary>Fills the nodes from the list (named bandName): a column set of the items' fields is made (ColumnSetGenerated), then BeforeDataNodesCollectionPopulated, a node per item with its cells (InitializeDataNode), its child nodes from the item's list fields, then AfterDataNodesCollectionPopulated.</summary>
		private void AddDataNodes(TreeNodesCollection nodes, System.Collections.IList list, string bandName)
		{
			System.ComponentModel.PropertyDescriptorCollection fields = ListBindingHelper.GetListItemProperties(list);
			UltraTreeColumnSet columnSet = new UltraTreeColumnSet(bandName) { IsAutoGenerated = true, Control = this };
			foreach (System.ComponentModel.PropertyDescriptor field in fields)
				if (!typeof(System.Collections.IList).IsAssignableFrom(field.PropertyType))
					columnSet.Columns.Add(field.Name).DataType = field.PropertyType;
			nodes.ColumnSetResolved = columnSet;
			if (this.ColumnSetGenerated != null)
				this.ColumnSetGenerated(this, new ColumnSetGeneratedEventArgs(columnSet));
			if (this.BeforeDataNodesCollectionPopulated != null)
				this.BeforeDataNodesCollectionPopulated(this, new BeforeDataNodesCollectionPopulatedEventArgs(nodes));
			foreach (object item in list)
			{
				string text = null;
				foreach (System.ComponentModel.PropertyDescriptor field in fields)
				{
					if (typeof(System.Collections.IList).IsAssignableFrom(field.PropertyType))
						continue;
					object value = field.GetValue(item);
					text = value == null ? string.Empty : value.ToString();
					break;
				}
				UltraTreeNode node = nodes.Add(null, text ?? item.ToString());
				node.ListObject = item;
				node.BandName = bandName;
				foreach (System.ComponentModel.PropertyDescriptor field in fields)
				{
					UltraTreeNodeColumn column = columnSet.Columns[field.Name];
					if (column != null)
						node.SetCellValue(column, field.GetValue(item));
				}
				if (this.InitializeDataNode != null)
					this.InitializeDataNode(this, new InitializeDataNodeEventArgs(node, false));
				foreach (System.ComponentModel.PropertyDescriptor field in fields)
				{
					System.Collections.IList childList = typeof(System.Collections.IList).IsAssignableFrom(field.PropertyType) ? field.GetValue(item) as System.Collections.IList : null;
					if (childList != null)
						this.AddDataNodes(node.Nodes, childList, field.Name);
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
			if (x < 0 || x >= this.ClientSize.Width)
				return null;
			foreach (UltraTreeNode node in this.GetVisibleNodes())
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
					if (active == null || !active.HasNodes || active.Expanded) return false;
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

		public void CutSelectedNodes()
		{
			this.clipboardNodes = new List<UltraTreeNode>(this.selectedNodes);
			this.clipboardIsCut = true;
		}

		public void CopySelectedNodes()
		{
			this.clipboardNodes = new List<UltraTreeNode>();
			foreach (UltraTreeNode node in this.selectedNodes)
				this.clipboardNodes.Add(node.Clone());
			this.clipboardIsCut = false;
		}

		/// <summary>Pastes into the selected node, or at the root when none is selected.</summary>
		public void PasteNodes()
		{
			this.PasteNodes(this.selectedNodes.Count > 0 ? this.selectedNodes[0] : null);
		}

		/// <summary>Pastes into the node, or at the root for null.</summary>
		public void PasteNodes(UltraTreeNode targetNode)
		{
			if (this.clipboardNodes == null)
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
			{
				SaveSetting(element, "AllowCopy", node.Override.AllowCopy);
				SaveSetting(element, "AllowCut", node.Override.AllowCut);
				SaveSetting(element, "AllowDelete", node.Override.AllowDelete);
				SaveSetting(element, "AllowPaste", node.Override.AllowPaste);
				SaveSetting(element, "LabelEdit", node.Override.LabelEdit);
			}
			parent.AppendChild(element);
			if (node.HasNodes)
				foreach (UltraTreeNode child in node.Nodes)
					SaveNode(document, element, child);
		}

		private static void SaveSetting(XmlElement element, string name, DefaultableBoolean value)
		{
			if (value != DefaultableBoolean.Default)
				element.SetAttribute(name, value.ToString());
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
			this.selectedNodes.Clear();
			this.activeNode = null;
			this.nodes.Clear();
			foreach (XmlNode child in document.DocumentElement.ChildNodes)
			{
				XmlElement element = child as XmlElement;
				if (element != null && element.Name == "Node")
					LoadNode(this.nodes, element);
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
			node.Override.AllowCopy = LoadSetting(element, "AllowCopy");
			node.Override.AllowCut = LoadSetting(element, "AllowCut");
			node.Override.AllowDelete = LoadSetting(element, "AllowDelete");
			node.Override.AllowPaste = LoadSetting(element, "AllowPaste");
			node.Override.LabelEdit = LoadSetting(element, "LabelEdit");
			nodes.Add(node);
			foreach (XmlNode child in element.ChildNodes)
			{
				XmlElement childElement = child as XmlElement;
				if (childElement != null && childElement.Name == "Node")
					LoadNode(node.Nodes, childElement);
			}
		}

		private static DefaultableBoolean LoadSetting(XmlElement element, string name)
		{
			return element.HasAttribute(name)
				? (DefaultableBoolean)Enum.Parse(typeof(DefaultableBoolean), element.GetAttribute(name))
				: DefaultableBoolean.Default;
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

		/// <summary>Goes up when the font changes, so cached sizes are measured again.</summary>
		internal int MetricsVersion { get; private set; }

		protected override void OnFontChanged(EventArgs e)
		{
			this.MetricsVersion++;
			base.OnFontChanged(e);
		}

		/// <summary>No touch mode in the stand-in: the value is kept.</summary>
		internal int AdjustForTouchMode(int value)
		{
			return value;
		}

		internal Size AdjustForTouchMode(Size size)
		{
			return size;
		}

		// Plain drawing: the shown nodes as indented text lines of one fixed height, each with an
		// expansion box when it has child nodes and a check box once it has a check state; the
		// mouse wheel scrolls.
		private const int NodeIndent = 16;
		private int scrollOffset;
		private UltraTreeNode dragNode;
		private Point dragStart;

		private int NodeHeight
		{
			get { return this.Font.Height + 4; }
		}

		/// <summary>The root nodes and the children of expanded nodes, top to bottom; each one's Bounds is set to its line (its spacing, label and editor height).</summary>
		private List<UltraTreeNode> GetVisibleNodes()
		{
			List<UltraTreeNode> visible = new List<UltraTreeNode>();
			AddVisibleNodes(this.nodes, visible);
			int[] heights = new int[visible.Count];
			int total = 0;
			for (int i = 0; i < visible.Count; i++)
			{
				heights[i] = this.GetNodeSpacingBefore(visible[i]) + this.GetLabelHeight(visible[i]) + this.GetNodeSpacingAfter(visible[i]);
				total += heights[i];
			}
			this.scrollOffset = Math.Max(0, Math.Min(this.scrollOffset, total - this.ClientSize.Height));
			int top = -this.scrollOffset;
			for (int i = 0; i < visible.Count; i++)
			{
				int indent = visible[i].Level * NodeIndent;
				visible[i].Bounds = new Rectangle(indent, top, Math.Max(0, this.ClientSize.Width - indent), heights[i]);
				top += heights[i];
			}
			return visible;
		}

		private int GetNodeSpacingBefore(UltraTreeNode node)
		{
			return Math.Max(0, this.ResolveSetting(node, o => o.NodeSpacingBefore, 0));
		}

		private int GetNodeSpacingAfter(UltraTreeNode node)
		{
			return Math.Max(0, this.ResolveSetting(node, o => o.NodeSpacingAfter, 0));
		}

		/// <summary>The editor the node shows its text through: its resolved Editor while UseEditor resolves to True, else null.</summary>
		internal EmbeddableEditorBase GetNodeEditor(UltraTreeNode node)
		{
			if (this.ResolveSetting(node, o => o.UseEditor, DefaultableBoolean.Default) != DefaultableBoolean.True)
				return null;
			return this.ResolveSetting<EmbeddableEditorBase>(node, o => o.Editor, null);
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
			if (this.ResolveSetting(node, o => o.Multiline, DefaultableBoolean.Default) == DefaultableBoolean.True)
			{
				int maxWidth = this.ResolveSetting(node, o => o.MaxLabelWidth, 0);
				int maxHeight = this.ResolveSetting(node, o => o.MaxLabelHeight, 0);
				Size size = TextRenderer.MeasureText(this.GetDisplayText(node), this.Font, new Size(maxWidth > 0 ? maxWidth : int.MaxValue, 0), TextFormatFlags.WordBreak | TextFormatFlags.NoPrefix);
				int height = size.Height + 4;
				return Math.Max(this.NodeHeight, maxHeight > 0 ? Math.Min(height, maxHeight) : height);
			}
			return this.NodeHeight;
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
			get { return this.RootElement; }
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
			public TreeUIElement(UltraTree tree) : base(tree, tree, false)
			{
			}
		}

		/// <summary>The area of the node's label (or of its editor's element) within its line.</summary>
		internal Rectangle GetLabelBounds(UltraTreeNode node)
		{
			Rectangle line = node.Bounds;
			Rectangle checkBox = GetCheckBoxBounds(node);
			int textX = line.X + NodeIndent + (checkBox.IsEmpty ? 0 : checkBox.Width + 3);
			int top = line.Y + this.GetNodeSpacingBefore(node);
			int height = Math.Max(0, line.Height - this.GetNodeSpacingBefore(node) - this.GetNodeSpacingAfter(node));
			Size editorSize = this.GetEditorElementSize(node);
			if (editorSize.Width > 0)
				return new Rectangle(textX, top, editorSize.Width, height);
			int maxWidth = this.ResolveSetting(node, o => o.MaxLabelWidth, 0);
			bool multiline = this.ResolveSetting(node, o => o.Multiline, DefaultableBoolean.Default) == DefaultableBoolean.True;
			Size textSize = TextRenderer.MeasureText(this.GetDisplayText(node), this.Font, new Size(multiline && maxWidth > 0 ? maxWidth : int.MaxValue, 0), (multiline ? TextFormatFlags.WordBreak : TextFormatFlags.SingleLine) | TextFormatFlags.NoPrefix);
			int width = textSize.Width + 4 + (this.ShowsEditorButton(node) ? 16 : 0);
			if (maxWidth > 0)
				width = Math.Min(width, maxWidth);
			return new Rectangle(textX, top, Math.Max(0, Math.Min(width, this.ClientSize.Width - textX)), height);
		}

		/// <summary>A drop-down button is shown for list and date editors when ShowEditorButtons resolves to Always.</summary>
		private bool ShowsEditorButton(UltraTreeNode node)
		{
			EmbeddableEditorBase editor = this.GetNodeEditor(node);
			return (editor is EditorWithCombo || editor is DateTimeEditor)
				&& this.ResolveSetting(node, o => o.ShowEditorButtons, ShowEditorButtons.Default) == ShowEditorButtons.Always;
		}

		/// <summary>The node's resolved appearance: its own, its level's, then the tree's node appearance (selected nodes take the selected appearance first).</summary>
		internal void ResolveNodeAppearance(UltraTreeNode node, ref AppearanceData appearance, ref AppearancePropFlags requestedProps)
		{
			Override levelOverride = this.nodeLevelOverrides.Find(node.Level);
			foreach (Override o in new[] { node.HasOverride ? node.Override : null, levelOverride, this.treeOverride })
			{
				if (o == null)
					continue;
				if (node.Selected)
					AppearanceData.Merge(ref appearance, o.SelectedNodeAppearance, ref requestedProps);
				AppearanceData.Merge(ref appearance, o.NodeAppearance, ref requestedProps);
			}
			if (node.Selected && (requestedProps & AppearancePropFlags.BackColor) != 0)
			{
				appearance.BackColor = SystemColors.Highlight;
				requestedProps &= ~AppearancePropFlags.BackColor;
				if (appearance.ForeColor.IsEmpty)
					appearance.ForeColor = SystemColors.HighlightText;
			}
			if ((requestedProps & AppearancePropFlags.ForeColor) != 0 && appearance.ForeColor.IsEmpty)
				appearance.ForeColor = this.ForeColor;
			requestedProps &= ~(AppearancePropFlags.ForeColor | AppearancePropFlags.BorderColor);
		}

		internal UIElementBorderStyle ResolveBorderStyleNode(UltraTreeNode node)
		{
			return this.ResolveSetting(node, o => o.BorderStyleNode, UIElementBorderStyle.Default);
		}

		internal bool IsLabelEditable(UltraTreeNode node)
		{
			return this.ResolveSetting(node, o => o.LabelEdit, DefaultableBoolean.Default) == DefaultableBoolean.True;
		}

		// Label editing: a text box (a drop-down list for a value-list editor) over the label.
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
			this.editList = editor != null && editor.DefaultOwner != null ? editor.DefaultOwner.GetValueList(node) as ValueList : null;
			if (this.editList != null)
			{
				ComboBox combo = new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList };
				foreach (ValueListItem item in this.editList.ValueListItems)
					combo.Items.Add(item.DisplayText);
				combo.SelectedItem = this.GetDisplayText(node);
				this.labelEditor = combo;
			}
			else
			{
				bool multiline = this.ResolveSetting(node, o => o.Multiline, DefaultableBoolean.Default) == DefaultableBoolean.True;
				this.labelEditor = new TextBox { Text = this.GetDisplayText(node), Multiline = multiline, BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle };
			}
			this.labelEditor.Font = this.Font;
			this.labelEditor.Bounds = new Rectangle(label.X, label.Y, Math.Max(label.Width, 150), Math.Max(label.Height, this.labelEditor.PreferredSize.Height));
			this.labelEditor.KeyDown += this.OnLabelEditorKeyDown;
			this.labelEditor.LostFocus += this.OnLabelEditorLostFocus;
			this.editNode = node;
			this.Controls.Add(this.labelEditor);
			this.labelEditor.Focus();
			return true;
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
			if (!cancel)
			{
				ComboBox combo = editorControl as ComboBox;
				if (combo != null)
				{
					if (combo.SelectedIndex >= 0)
					{
						object value = this.editList.ValueListItems[combo.SelectedIndex].DataValue;
						node.Text = value != null ? value.ToString() : null;
					}
				}
				else
				{
					node.Text = editorControl.Text;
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
			}
			else if (e.KeyCode == Keys.Enter && !(e.Shift && sender is TextBox && ((TextBox)sender).Multiline))
			{
				e.Handled = true;
				e.SuppressKeyPress = true;
				this.EndLabelEdit(false);
			}
		}

		private void OnLabelEditorLostFocus(object sender, EventArgs e)
		{
			if (sender == this.labelEditor && !(sender is ComboBox && ((ComboBox)sender).DroppedDown))
				this.EndLabelEdit(false);
		}

		/// <summary>Scrolls so that the node's line is inside the tree.</summary>
		private void EnsureVisible(UltraTreeNode node)
		{
			this.GetVisibleNodes();
			if (node.Bounds.Top < 0)
				this.scrollOffset += node.Bounds.Top;
			else if (node.Bounds.Bottom > this.ClientSize.Height)
				this.scrollOffset += Math.Min(node.Bounds.Top, node.Bounds.Bottom - this.ClientSize.Height);
			this.GetVisibleNodes();
		}

		protected override bool IsInputKey(Keys keyData)
		{
			return keyData == Keys.F2 || base.IsInputKey(keyData);
		}

		/// <summary>F2 edits the active node's label.</summary>
		protected override void OnKeyDown(KeyEventArgs e)
		{
			base.OnKeyDown(e);
			if (e.KeyCode == Keys.F2 && this.activeNode != null)
				e.Handled = this.BeginLabelEdit(this.activeNode);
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
			return shown ? new Rectangle(line.X + 3, line.Y + (line.Height - 9) / 2, 9, 9) : Rectangle.Empty;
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

		private static Rectangle GetCheckBoxBounds(UltraTreeNode node)
		{
			Rectangle line = node.Bounds;
			return node.HasCheckedState ? new Rectangle(line.X + NodeIndent, line.Y + (line.Height - 13) / 2, 13, 13) : Rectangle.Empty;
		}

		/// <summary>The node's own setting, then its level's, then the tree's.</summary>
		internal T ResolveSetting<T>(UltraTreeNode node, Func<Override, T> setting, T defaultValue)
		{
			foreach (Override o in new[] { node.HasOverride ? node.Override : null, this.nodeLevelOverrides.Find(node.Level), this.treeOverride })
			{
				if (o != null && !Equals(setting(o), defaultValue))
					return setting(o);
			}
			return defaultValue;
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			foreach (UltraTreeNode node in this.GetVisibleNodes())
			{
				Rectangle line = node.Bounds;
				if (line.Bottom < 0 || line.Top > this.ClientSize.Height)
					continue;
				Rectangle expansion = GetExpansionBounds(node);
				if (!expansion.IsEmpty)
				{
					int middleX = expansion.X + expansion.Width / 2, middleY = expansion.Y + expansion.Height / 2;
					e.Graphics.DrawRectangle(SystemPens.ControlDark, expansion);
					e.Graphics.DrawLine(SystemPens.ControlText, expansion.Left + 2, middleY, expansion.Right - 2, middleY);
					if (!node.Expanded)
						e.Graphics.DrawLine(SystemPens.ControlText, middleX, expansion.Top + 2, middleX, expansion.Bottom - 2);
				}
				Rectangle checkBox = GetCheckBoxBounds(node);
				if (!checkBox.IsEmpty)
				{
					if (node.CheckedState == CheckState.Indeterminate)
						ControlPaint.DrawMixedCheckBox(e.Graphics, checkBox, ButtonState.Checked | ButtonState.Flat);
					else
						ControlPaint.DrawCheckBox(e.Graphics, checkBox, (node.CheckedState == CheckState.Checked ? ButtonState.Checked : ButtonState.Normal) | ButtonState.Flat);
				}
				Rectangle label = this.GetLabelBounds(node);
				EmbeddableEditorBase editor = this.GetNodeEditor(node);
				EmbeddableUIElementBase previous;
				this.editorElements.TryGetValue(node, out previous);
				EmbeddableUIElementBase element = editor != null ? editor.GetEmbeddableElement(this.RootElement, editor.DefaultOwner, node, false, false, true, false, previous) : null;
				if (element != null)
				{
					// An editor with an element of its own draws the node (its border, foreground and child elements).
					this.editorElements[node] = element;
					element.Rect = label;
					element.DrawElement(e.Graphics);
					continue;
				}
				string text = this.GetDisplayText(node);
				AppearanceData appearance = new AppearanceData();
				AppearancePropFlags requested = AppearancePropFlags.BackColor | AppearancePropFlags.ForeColor | AppearancePropFlags.BorderColor;
				this.ResolveNodeAppearance(node, ref appearance, ref requested);
				if (!appearance.BackColor.IsEmpty)
				{
					using (SolidBrush brush = new SolidBrush(appearance.BackColor))
						e.Graphics.FillRectangle(brush, label);
				}
				UIElementBorderStyle borderStyle = this.ResolveBorderStyleNode(node);
				if (borderStyle != UIElementBorderStyle.Default && borderStyle != UIElementBorderStyle.None && label.Width > 0 && label.Height > 0)
				{
					using (Pen pen = new Pen(appearance.BorderColor.IsEmpty ? SystemColors.ControlDark : appearance.BorderColor))
					{
						if (borderStyle == UIElementBorderStyle.Dotted)
							pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot;
						e.Graphics.DrawRectangle(pen, label.X, label.Y, label.Width - 1, label.Height - 1);
					}
				}
				Rectangle textBounds = label;
				if (this.ShowsEditorButton(node))
				{
					Rectangle button = new Rectangle(label.Right - 16, label.Y + 1, 16, Math.Max(0, label.Height - 2));
					ControlPaint.DrawComboButton(e.Graphics, button, ButtonState.Flat);
					textBounds.Width = Math.Max(0, textBounds.Width - 16);
				}
				bool multiline = this.ResolveSetting(node, o => o.Multiline, DefaultableBoolean.Default) == DefaultableBoolean.True;
				TextRenderer.DrawText(e.Graphics, text, this.Font, textBounds, appearance.ForeColor.IsEmpty ? this.ForeColor : appearance.ForeColor,
					TextFormatFlags.Left | TextFormatFlags.NoPrefix | TextFormatFlags.EndEllipsis | (multiline ? TextFormatFlags.WordBreak | TextFormatFlags.Top : TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine));
			}
		}

		/// <summary>A left press on an expansion box toggles the node's expansion, on a check box toggles its check; elsewhere on a node it selects it (unless its selection type is None), makes it active and may start a drag.</summary>
		protected override void OnMouseDown(MouseEventArgs e)
		{
			this.Focus();
			this.dragNode = null;
			UltraTreeNode node = this.GetNodeFromPoint(e.X, e.Y);
			if (node != null && e.Button == MouseButtons.Left)
			{
				if (GetExpansionBounds(node).Contains(e.Location))
				{
					node.Expanded = !node.Expanded;
					this.Invalidate();
				}
				else if (GetCheckBoxBounds(node).Contains(e.Location))
				{
					node.CheckedState = node.CheckedState == CheckState.Checked ? CheckState.Unchecked : CheckState.Checked;
				}
				else
				{
					// A click on the label of the node that is already active edits the label.
					if (node == this.activeNode && e.Clicks == 1 && this.GetLabelBounds(node).Contains(e.Location) && this.BeginLabelEdit(node))
					{
						base.OnMouseDown(e);
						return;
					}
					// The clicked node is active before its selection is announced, so AfterSelect handlers read it as ActiveNode.
					this.ActiveNode = node;
					if (this.ResolveSetting(node, o => o.SelectionType, SelectType.Default) != SelectType.None)
						node.Selected = true;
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

		protected override void OnMouseUp(MouseEventArgs e)
		{
			this.dragNode = null;
			base.OnMouseUp(e);
		}

		/// <summary>A double click on a node's line toggles its expansion unless its double click action is None.</summary>
		protected override void OnMouseDoubleClick(MouseEventArgs e)
		{
			base.OnMouseDoubleClick(e);
			UltraTreeNode node = this.GetNodeFromPoint(e.X, e.Y);
			if (node == null || this.GetExpansionBounds(node).IsEmpty || e.Button != MouseButtons.Left || GetExpansionBounds(node).Contains(e.Location) || GetCheckBoxBounds(node).Contains(e.Location))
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

		protected override void OnResize(EventArgs e)
		{
			base.OnResize(e);
			this.Invalidate();
		}
	}
}
