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
		public event EventHandler<NodeEventArgs> AfterActivate;
		/// <summary>Raised for a node whose CheckedState was set.</summary>
		public event EventHandler<NodeEventArgs> AfterCheck;

		internal void OnAfterCheck(UltraTreeNode node)
		{
			if (this.AfterCheck != null)
				this.AfterCheck(this, new NodeEventArgs(node));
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

		public Override Override
		{
			get { return this.treeOverride; }
			set { this.treeOverride = value ?? new Override(); }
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

		public Appearance Appearance { get; set; }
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

		/// <summary>Kept as set (the stand-in builds no nodes from the data).</summary>
		public object DataSource { get; set; }
		public string DataMember { get; set; }

		public UltraTreeColumnSettings ColumnSettings
		{
			get { return this.columnSettings ?? (this.columnSettings = new UltraTreeColumnSettings(this)); }
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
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

		public bool PerformAction(UltraTreeAction action, bool shift, bool control)
		{
			return false;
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
			if (this.clipboardNodes == null)
				return;

			UltraTreeNode targetNode = this.selectedNodes.Count > 0 ? this.selectedNodes[0] : null;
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
			XmlDocument document = new XmlDocument();
			XmlElement root = document.CreateElement("UltraTree");
			document.AppendChild(root);
			foreach (UltraTreeNode node in this.nodes)
				SaveNode(document, root, node);
			document.Save(fileName);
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

		/// <summary>Raised when a node's Selected value changes.</summary>
		protected internal virtual void OnAfterSelect(SelectEventArgs e)
		{
			AfterNodeSelectEventHandler handler = this.AfterSelect;
			if (handler != null)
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

		/// <summary>The root nodes and the children of expanded nodes, top to bottom; each one's Bounds is set to its line.</summary>
		private List<UltraTreeNode> GetVisibleNodes()
		{
			List<UltraTreeNode> visible = new List<UltraTreeNode>();
			AddVisibleNodes(this.nodes, visible);
			this.scrollOffset = Math.Max(0, Math.Min(this.scrollOffset, visible.Count * this.NodeHeight - this.ClientSize.Height));
			for (int i = 0; i < visible.Count; i++)
			{
				int indent = visible[i].Level * NodeIndent;
				visible[i].Bounds = new Rectangle(indent, i * this.NodeHeight - this.scrollOffset, Math.Max(0, this.ClientSize.Width - indent), this.NodeHeight);
			}
			return visible;
		}

		private static void AddVisibleNodes(TreeNodesCollection nodes, List<UltraTreeNode> visible)
		{
			foreach (UltraTreeNode node in nodes)
			{
				visible.Add(node);
				if (node.Expanded && node.HasNodes)
					AddVisibleNodes(node.Nodes, visible);
			}
		}

		private static Rectangle GetExpansionBounds(UltraTreeNode node)
		{
			Rectangle line = node.Bounds;
			return node.HasNodes ? new Rectangle(line.X + 3, line.Y + (line.Height - 9) / 2, 9, 9) : Rectangle.Empty;
		}

		private static Rectangle GetCheckBoxBounds(UltraTreeNode node)
		{
			Rectangle line = node.Bounds;
			return node.HasCheckedState ? new Rectangle(line.X + NodeIndent, line.Y + (line.Height - 13) / 2, 13, 13) : Rectangle.Empty;
		}

		/// <summary>The node's own setting, then its level's, then the tree's.</summary>
		private T ResolveSetting<T>(UltraTreeNode node, Func<Override, T> setting, T defaultValue)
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
				int textX = line.X + NodeIndent + (checkBox.IsEmpty ? 0 : checkBox.Width + 3);
				string text = node.Text ?? string.Empty;
				Size textSize = TextRenderer.MeasureText(text, this.Font);
				Rectangle label = new Rectangle(textX, line.Y, Math.Max(0, Math.Min(textSize.Width + 4, this.ClientSize.Width - textX)), line.Height);
				bool selected = node.Selected;
				if (selected)
					e.Graphics.FillRectangle(SystemBrushes.Highlight, label);
				TextRenderer.DrawText(e.Graphics, text, this.Font, label, selected ? SystemColors.HighlightText : this.ForeColor, TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix);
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
			if (node == null || !node.HasNodes || e.Button != MouseButtons.Left || GetExpansionBounds(node).Contains(e.Location) || GetCheckBoxBounds(node).Contains(e.Location))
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
