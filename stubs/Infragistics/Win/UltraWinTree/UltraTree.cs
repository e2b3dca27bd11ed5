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
			Override.SettingChanged += this.OnOverrideSettingChanged;
		}

		/// <summary>A node setting of some override changed: the nodes are measured and drawn again.</summary>
		private void OnOverrideSettingChanged(object sender, EventArgs e)
		{
			this.Invalidate();
		}

		protected override void Dispose(bool disposing)
		{
			Override.SettingChanged -= this.OnOverrideSettingChanged;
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
			// The node's text is its item's value of the set's NodeTextColumn, else of its first visible column.
			UltraTreeNodeColumn textColumn = columnSet.NodeTextColumn;
			foreach (UltraTreeNodeColumn column in columnSet.Columns)
				if (textColumn == null && column.Visible)
					textColumn = column;
			System.ComponentModel.PropertyDescriptor textField = textColumn != null ? fields.Find(textColumn.Key, true) : null;
			foreach (object item in list)
			{
				object textValue = textField != null ? textField.GetValue(item) : item;
				UltraTreeNode node = nodes.Add(null, textValue == null ? string.Empty : textValue.ToString());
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
			foreach (string name in SavedSettings)
			{
				object value = typeof(Override).GetProperty(name).GetValue(settings, null);
				if (!Equals(value, Activator.CreateInstance(value.GetType())))
					element.SetAttribute(name, Convert.ToString(value, System.Globalization.CultureInfo.InvariantCulture));
			}
		}

		/// <summary>Sets each kept setting from the element's attribute, or back to its default where the element has none.</summary>
		private static void LoadOverride(XmlElement element, Override settings)
		{
			foreach (string name in SavedSettings)
			{
				System.Reflection.PropertyInfo property = typeof(Override).GetProperty(name);
				object value = !element.HasAttribute(name) ? Activator.CreateInstance(property.PropertyType)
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
		private int contentHeight;
		private int thumbDrag = -1;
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
			this.contentHeight = total;
			this.scrollOffset = Math.Max(0, Math.Min(this.scrollOffset, total - this.ClientSize.Height));
			int top = -this.scrollOffset;
			for (int i = 0; i < visible.Count; i++)
			{
				int indent = visible[i].Level * this.Indent;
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
				Size size = TextRenderer.MeasureText(this.GetLabelText(node), this.Font, new Size(maxWidth > 0 ? maxWidth : int.MaxValue, 0), TextFormatFlags.WordBreak | TextFormatFlags.NoPrefix);
				int height = size.Height + 4;
				return Math.Max(this.NodeHeight, maxHeight > 0 ? Math.Min(height, maxHeight) : height);
			}
			return this.NodeHeight;
		}

		/// <summary>What the node's label shows: in the free-form and Outlook Express views, a node with cell values shows its column set's visible cells (in the free-form view each after its column's caption unless the set's LabelPosition is None; formatted, a value list's text for its value); else its text.</summary>
		private string GetLabelText(UltraTreeNode node)
		{
			UltraTreeColumnSet columnSet = this.ViewStyle == ViewStyle.FreeForm || this.ViewStyle == ViewStyle.OutlookExpress ? node.DisplayColumnSetResolved : null;
			if (columnSet == null)
				return this.GetDisplayText(node);
			List<string> parts = new List<string>();
			bool anyValue = false;
			foreach (UltraTreeNodeColumn column in columnSet.Columns)
			{
				object value = node.GetCellValue(column);
				anyValue |= value != null;
				if (!column.Visible)
					continue;
				int index = -1;
				string text = value == null || value == DBNull.Value ? string.Empty
					: column.ValueList != null ? column.ValueList.GetText(value, ref index) ?? value.ToString()
					: value is IFormattable && !string.IsNullOrEmpty(column.Format) ? ((IFormattable)value).ToString(column.Format, null)
					: value.ToString();
				parts.Add(columnSet.LabelPosition == NodeLayoutLabelPosition.None || this.ViewStyle == ViewStyle.OutlookExpress ? text : (column.Text ?? column.Key) + ": " + text);
			}
			return anyValue ? string.Join("   ", parts) : this.GetDisplayText(node);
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

		/// <summary>The element of one node's line (the node is its context): the area before the node (expansion indicator, check box), then its selectable area (its text).</summary>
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

		private const int ScrollBarWidth = 16;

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

		/// <summary>The tree's own children of an element, placed inside its rectangle: the node area and (while the nodes are taller than the tree) a vertical scroll bar; a line element for each node in view; a node's expansion indicator and check box, then its text.</summary>
		private void CreateDefaultChildElements(UIElement element)
		{
			Rectangle rect = element.Rect;
			if (element is TreeUIElement)
			{
				List<UltraTreeNode> visible = this.GetVisibleNodes();
				bool scroll = this.contentHeight > this.ClientSize.Height;
				// The bar is as wide as the ScrollBarLook says (0: the usual width).
				int barWidth = this.ScrollBarLook.VerticalScrollBarWidth > 0 ? this.ScrollBarLook.VerticalScrollBarWidth : ScrollBarWidth;
				int width = Math.Max(0, rect.Width - (scroll ? barWidth : 0));
				element.ChildElements.Add(new NodeClientAreaUIElement(element) { Rect = new Rectangle(rect.X, rect.Y, width, rect.Height) });
				if (scroll)
					element.ChildElements.Add(new VerticalScrollbarUIElement(element) { Rect = new Rectangle(rect.X + width, rect.Y, rect.Width - width, rect.Height) });
			}
			else if (element is NodeClientAreaUIElement)
			{
				foreach (UltraTreeNode node in this.GetVisibleNodes())
				{
					Rectangle line = node.Bounds;
					if (line.Bottom < rect.Top || line.Top > rect.Bottom)
						continue;
					element.ChildElements.Add(new TreeNodeUIElement(element, node) { Rect = new Rectangle(rect.X + line.X, line.Y, Math.Max(0, rect.Width - line.X), line.Height) });
				}
			}
			else if (element is TreeNodeUIElement)
			{
				UltraTreeNode node = (UltraTreeNode)element.PrimaryContext;
				Rectangle label = this.GetLabelBounds(node);
				int imageWidth = this.GetNodeImage(node) != null ? NodeImageWidth : 0;
				int preWidth = label.X - imageWidth - node.Bounds.X;
				element.ChildElements.Add(new PreNodeAreaUIElement(element) { Rect = new Rectangle(rect.X, rect.Y, preWidth, rect.Height) });
				element.ChildElements.Add(new NodeSelectableAreaUIElement(element, node) { Rect = new Rectangle(rect.X + preWidth, label.Y, imageWidth + label.Width, label.Height) });
			}
			else if (element is PreNodeAreaUIElement)
			{
				UltraTreeNode node = (UltraTreeNode)element.GetContext(typeof(UltraTreeNode), true);
				if (!this.GetExpansionBounds(node).IsEmpty)
					element.ChildElements.Add(new ExpansionIndicatorUIElement(element) { Rect = new Rectangle(rect.X + 3, rect.Y + (rect.Height - 9) / 2, 9, 9) });
				if (this.ShowsCheck(node))
					element.ChildElements.Add(new NodeCheckBoxUIElement(element) { Rect = new Rectangle(rect.X + NodeIndent, rect.Y + (rect.Height - 13) / 2, 13, 13) });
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
			int maxWidth = this.ResolveSetting(node, o => o.MaxLabelWidth, 0);
			bool multiline = this.ResolveSetting(node, o => o.Multiline, DefaultableBoolean.Default) == DefaultableBoolean.True;
			Size textSize = TextRenderer.MeasureText(multiline ? this.GetLabelText(node) : OneLine(this.GetLabelText(node)), this.Font, new Size(multiline && maxWidth > 0 ? maxWidth : int.MaxValue, 0), (multiline ? TextFormatFlags.WordBreak : TextFormatFlags.SingleLine) | TextFormatFlags.NoPrefix);
			int width = textSize.Width + 4 + (this.ShowsEditorButton(node) ? 16 : 0);
			if (maxWidth > 0)
				width = Math.Min(width, maxWidth);
			return new Rectangle(textX, top, Math.Max(0, Math.Min(width, this.ClientSize.Width - textX)), height);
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

		/// <summary>A drop-down button is shown for list and date editors when ShowEditorButtons resolves to Always.</summary>
		private bool ShowsEditorButton(UltraTreeNode node)
		{
			EmbeddableEditorBase editor = this.GetNodeEditor(node);
			return (editor is EditorWithCombo || editor is DateTimeEditor)
				&& this.ResolveSetting(node, o => o.ShowEditorButtons, ShowEditorButtons.Default) == ShowEditorButtons.Always;
		}

		/// <summary>The node's resolved appearance: its own, its level's, then the tree's node appearance (before it, the hot-tracking appearance for the node under the mouse where HotTracking resolves to True, the selected, active and expanded appearances of a node in that state).</summary>
		internal void ResolveNodeAppearance(UltraTreeNode node, ref AppearanceData appearance, ref AppearancePropFlags requestedProps)
		{
			Override levelOverride = this.nodeLevelOverrides.Find(node.Level);
			bool hot = node == this.hotNode && this.ResolveSetting(node, o => o.HotTracking, DefaultableBoolean.Default) == DefaultableBoolean.True;
			foreach (Override o in new[] { node.HasOverride ? node.Override : null, levelOverride, this.treeOverride })
			{
				if (o == null)
					continue;
				if (hot)
					this.MergeWatched(ref appearance, o.HotTrackingNodeAppearance, ref requestedProps);
				if (node.Selected)
					this.MergeWatched(ref appearance, o.SelectedNodeAppearance, ref requestedProps);
				if (node == this.activeNode)
					this.MergeWatched(ref appearance, o.ActiveNodeAppearance, ref requestedProps);
				if (node.Expanded && node.HasNodes)
					this.MergeWatched(ref appearance, o.ExpandedNodeAppearance, ref requestedProps);
				this.MergeWatched(ref appearance, o.NodeAppearance, ref requestedProps);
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

		/// <summary>A node shows a check box (an option button for the OptionButton style) once a check state was set on it, or while its resolved NodeStyle is a check box or option button style.</summary>
		private bool ShowsCheck(UltraTreeNode node)
		{
			NodeStyle style = this.ResolveSetting(node, o => o.NodeStyle, NodeStyle.Default);
			return node.HasCheckedState || style == NodeStyle.CheckBox || style == NodeStyle.CheckBoxTriState || style == NodeStyle.OptionButton;
		}

		private Rectangle GetCheckBoxBounds(UltraTreeNode node)
		{
			Rectangle line = node.Bounds;
			return this.ShowsCheck(node) ? new Rectangle(line.X + NodeIndent, line.Y + (line.Height - 13) / 2, 13, 13) : Rectangle.Empty;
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
			else if (element is VerticalScrollbarUIElement)
			{
				Rectangle bar = element.Rect;
				graphics.FillRectangle(SystemBrushes.ScrollBar, bar);
				ControlPaint.DrawBorder(graphics, this.GetScrollThumb(bar), SystemColors.ControlDark, ButtonBorderStyle.Solid);
				Rectangle thumb = this.GetScrollThumb(bar);
				thumb.Inflate(-1, -1);
				graphics.FillRectangle(SystemBrushes.ControlDark, thumb);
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
			int length = Math.Max(12, bar.Height * this.ClientSize.Height / total);
			int range = Math.Max(1, total - this.ClientSize.Height);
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
			UIElementBorderStyle borderStyle = this.ResolveBorderStyleNode(node);
			if (borderStyle != UIElementBorderStyle.Default && borderStyle != UIElementBorderStyle.None && label.Width > 0 && label.Height > 0)
			{
				using (Pen pen = new Pen(appearance.BorderColor.IsEmpty ? SystemColors.ControlDark : appearance.BorderColor))
				{
					if (borderStyle == UIElementBorderStyle.Dotted)
						pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot;
					graphics.DrawRectangle(pen, label.X, label.Y, label.Width - 1, label.Height - 1);
				}
			}
			Rectangle textBounds = label;
			if (this.ShowsEditorButton(node))
			{
				Rectangle button = new Rectangle(label.Right - 16, label.Y + 1, 16, Math.Max(0, label.Height - 2));
				ControlPaint.DrawComboButton(graphics, button, ButtonState.Flat);
				textBounds.Width = Math.Max(0, textBounds.Width - 16);
			}
			if (this.FilterDraws(DrawPhase.BeforeDrawForeground, element, appearance))
				return;
			bool multiline = this.ResolveSetting(node, o => o.Multiline, DefaultableBoolean.Default) == DefaultableBoolean.True;
			TextRenderer.DrawText(graphics, multiline ? element.Text : OneLine(element.Text), this.Font, textBounds, appearance.ForeColor.IsEmpty ? this.ForeColor : appearance.ForeColor,
				TextFormatFlags.Left | TextFormatFlags.NoPrefix | TextFormatFlags.EndEllipsis | (multiline ? TextFormatFlags.WordBreak | TextFormatFlags.Top : TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine));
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
			UltraTreeNode elementNode;
			UIElement element = this.ElementAt(e.Location, out elementNode);
			if (element is VerticalScrollbarUIElement && e.Button == MouseButtons.Left)
			{
				// A press on the thumb drags it; above or below it scrolls by a page.
				Rectangle thumb = this.GetScrollThumb(element.Rect);
				if (thumb.Contains(e.Location))
					this.thumbDrag = e.Y - thumb.Y;
				else
					this.scrollOffset += (e.Y < thumb.Y ? -1 : 1) * Math.Max(this.NodeHeight, this.ClientSize.Height - this.NodeHeight);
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
				else
				{
					// A click on the label of the node that is already active edits the label.
					if (node == this.activeNode && e.Clicks == 1 && element is NodeTextUIElement && elementNode == node && this.BeginLabelEdit(node))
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
			UltraTreeNode hover = this.GetNodeFromPoint(e.X, e.Y);
			if (hover != this.hotNode)
			{
				this.hotNode = hover;
				this.Invalidate();
			}
			if (this.thumbDrag >= 0 && e.Button == MouseButtons.Left)
			{
				// The thumb follows the pointer; the nodes scroll in proportion.
				int range = Math.Max(0, this.contentHeight - this.ClientSize.Height);
				Rectangle thumb = this.GetScrollThumb(this.ClientRectangle);
				int track = Math.Max(1, this.ClientSize.Height - thumb.Height);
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

		protected override void OnMouseUp(MouseEventArgs e)
		{
			this.dragNode = null;
			this.thumbDrag = -1;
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
