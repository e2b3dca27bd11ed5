// Stand-in for the vendor control library (not its code): a tree of nodes (plain control, no node drawing); cut/copy/paste and XML save/load of its nodes.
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
			set { this.activeNode = value; this.Invalidate(); }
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
		public Image ExpansionIndicatorImageCollapsed { get; set; }
		public Image ExpansionIndicatorImageCollapsedHotTracked { get; set; }
		public Image ExpansionIndicatorImageExpanded { get; set; }
		public Image ExpansionIndicatorImageExpandedHotTracked { get; set; }
		public Size ExpansionIndicatorSize { get; set; }
		public IUIElementDrawFilter DrawFilter { get; set; }
		public IUIElementCreationFilter CreationFilter { get; set; }

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}

		/// <summary>Nodes have no on-screen layout here, so no point is over a node.</summary>
		public UltraTreeNode GetNodeFromPoint(int x, int y)
		{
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
	}
}
