// Stand-in for the vendor control library (not its code): the control in which the user customizes the ribbon's tabs, groups and tools (shown plainly:
// a tree of the tabs, their groups and tools, a tab or group shown while checked, with buttons to add the command picked on the left to a group,
// take an item out, make a new tab or group, rename a tab or group and move an item up or down). The stock items (those the ribbon had) are
// changed only as StockItemModificationOptions allows.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinToolbars;

namespace Infragistics.Win.SupportDialogs.RibbonCustomizationProvider
{
	public class RibbonCustomizationControl : ToolsCustomizationControl
	{
		private readonly TreeView tree = new TreeView { Dock = DockStyle.Fill, CheckBoxes = true, HideSelection = false };

		/// <summary>The nodes of the tabs, groups and tools the user made or added (the others are stock items).</summary>
		private readonly HashSet<TreeNode> added = new HashSet<TreeNode>();
		private int made;

		public RibbonCustomizationControl()
		{
			this.Target.Controls.Add(this.tree);
			this.Target.Controls.Add(new Label { Text = "Customize the Ribbon:", Dock = DockStyle.Top, Height = 20 });
			// A tool is taken out by Remove: its check stays.
			this.tree.AfterCheck += (sender, e) =>
			{
				if (e.Node.Level == 2 && !e.Node.Checked)
					e.Node.Checked = true;
			};
			this.AddButton("Add >>", (sender, e) => this.AddCommand());
			this.AddButton("<< Remove", (sender, e) =>
			{
				TreeNode node = this.tree.SelectedNode;
				if (node != null && this.MayChange(node, StockItemModificationOption.Remove))
					node.Remove();
			});
			this.AddButton("New Tab", (sender, e) =>
			{
				TreeNode tab = this.NewNode("New Tab (Custom)");
				TreeNode selected = this.tree.SelectedNode;
				while (selected != null && selected.Parent != null)
					selected = selected.Parent;
				this.tree.Nodes.Insert(selected == null ? this.tree.Nodes.Count : selected.Index + 1, tab);
				tab.Nodes.Add(this.NewNode("New Group (Custom)"));
				tab.ExpandAll();
				this.tree.SelectedNode = tab.Nodes[0];
			});
			this.AddButton("New Group", (sender, e) =>
			{
				TreeNode tab = this.tree.SelectedNode;
				while (tab != null && tab.Parent != null)
					tab = tab.Parent;
				if (tab == null)
					return;
				TreeNode group = this.NewNode("New Group (Custom)");
				tab.Nodes.Add(group);
				tab.Expand();
				this.tree.SelectedNode = group;
			});
			this.AddButton("Rename...", (sender, e) => this.Rename());
			this.AddButton("Move Up", (sender, e) => this.Move(-1));
			this.AddButton("Move Down", (sender, e) => this.Move(1));
		}

		private TreeNode NewNode(string text)
		{
			TreeNode node = new TreeNode(text) { Checked = true, Name = "Custom" + (++this.made) };
			this.added.Add(node);
			return node;
		}

		/// <summary>Whether the node may be changed so: an item the user made or added always, a stock item as the options allow.</summary>
		private bool MayChange(TreeNode node, StockItemModificationOption option)
		{
			return this.added.Contains(node) || this.Allows(option);
		}

		/// <summary>Adds the command picked on the left to the group selected (after the tool selected).</summary>
		private void AddCommand()
		{
			ToolBase tool = this.SelectedCommand;
			TreeNode selected = this.tree.SelectedNode;
			if (tool == null || selected == null || selected.Level == 0)
				return;
			TreeNode group = selected.Level == 1 ? selected : selected.Parent;
			TreeNode node = new TreeNode(CaptionOf(tool)) { Checked = true, Tag = tool };
			this.added.Add(node);
			group.Nodes.Insert(selected.Level == 2 ? selected.Index + 1 : group.Nodes.Count, node);
			group.Expand();
			this.tree.SelectedNode = node;
		}

		/// <summary>Asks for a new caption of the tab or group selected.</summary>
		private void Rename()
		{
			TreeNode node = this.tree.SelectedNode;
			if (node == null || node.Level == 2 || !this.MayChange(node, StockItemModificationOption.Rename))
				return;
			using (Form prompt = new Form { Text = "Rename", ClientSize = new Size(300, 70), FormBorderStyle = FormBorderStyle.FixedDialog, StartPosition = FormStartPosition.CenterParent })
			{
				TextBox name = new TextBox { Text = node.Text, Location = new Point(8, 8), Width = 284 };
				Button ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Location = new Point(136, 38) };
				Button cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Location = new Point(216, 38) };
				prompt.Controls.AddRange(new Control[] { name, ok, cancel });
				prompt.AcceptButton = ok;
				prompt.CancelButton = cancel;
				if (prompt.ShowDialog(this.FindForm()) == DialogResult.OK && name.Text.Trim().Length > 0)
					node.Text = name.Text.Trim();
			}
		}

		private void Move(int by)
		{
			TreeNode node = this.tree.SelectedNode;
			if (node == null || !this.MayChange(node, StockItemModificationOption.Reorder))
				return;
			TreeNodeCollection siblings = node.Parent == null ? this.tree.Nodes : node.Parent.Nodes;
			int to = node.Index + by;
			if (to < 0 || to >= siblings.Count)
				return;
			node.Remove();
			siblings.Insert(to, node);
			this.tree.SelectedNode = node;
		}

		/// <summary>The ribbon's tabs (checked where shown), their groups and tools.</summary>
		protected override void OnToolbarsManagerChanged()
		{
			this.tree.Nodes.Clear();
			this.added.Clear();
			if (this.ToolbarsManager == null)
				return;
			foreach (RibbonTab tab in this.ToolbarsManager.Ribbon.Tabs)
			{
				TreeNode tabNode = this.tree.Nodes.Add(tab.Key, tab.Caption ?? tab.Key);
				tabNode.Tag = tab;
				tabNode.Checked = tab.Visible;
				foreach (RibbonGroup group in tab.Groups)
				{
					TreeNode groupNode = tabNode.Nodes.Add(group.Key, group.Caption ?? group.Key);
					groupNode.Tag = group;
					groupNode.Checked = group.Visible;
					foreach (ToolBase instance in group.Tools)
					{
						ToolBase shared = ToolItems.Resolve(this.ToolbarsManager, instance);
						groupNode.Nodes.Add(new TreeNode(CaptionOf(shared)) { Tag = instance, Checked = true });
					}
				}
			}
		}

		/// <summary>The ribbon gets the tabs, groups and tools as left in the tree: in its order, with their captions, shown where checked.</summary>
		protected override void Apply()
		{
			Ribbon ribbon = this.ToolbarsManager.Ribbon;
			List<RibbonTab> tabs = new List<RibbonTab>();
			foreach (TreeNode tabNode in this.tree.Nodes)
			{
				RibbonTab tab = tabNode.Tag as RibbonTab ?? new RibbonTab(tabNode.Name);
				tab.Caption = tabNode.Text;
				tab.Visible = tabNode.Checked;
				tab.Groups.Manager = this.ToolbarsManager;
				List<RibbonGroup> groups = new List<RibbonGroup>();
				foreach (TreeNode groupNode in tabNode.Nodes)
				{
					RibbonGroup group = groupNode.Tag as RibbonGroup ?? new RibbonGroup(groupNode.Name);
					group.Caption = groupNode.Text;
					group.Visible = groupNode.Checked;
					groups.Add(group);
				}
				tab.Groups.Clear();
				foreach (RibbonGroup group in groups)
					tab.Groups.Add(group);
				for (int i = 0; i < groups.Count; i++)
				{
					groups[i].Tools.Clear();
					foreach (TreeNode toolNode in tabNode.Nodes[i].Nodes)
					{
						ToolBase instance = (ToolBase)toolNode.Tag;
						// A tool added is a new instance of the manager's tool; one the group had stays as it was placed.
						if (this.ToolbarsManager.Tools.Exists(instance.Key) && this.ToolbarsManager.Tools[instance.Key] == instance)
							groups[i].Tools.AddTool(instance.Key);
						else
							groups[i].Tools.Add(instance);
					}
				}
				tabs.Add(tab);
			}
			RibbonTab selected = ribbon.SelectedTab;
			ribbon.Tabs.Clear();
			foreach (RibbonTab tab in tabs)
				ribbon.Tabs.Add(tab);
			if (selected != null && (!tabs.Contains(selected) || !selected.Visible))
				ribbon.SelectedTab = tabs.Find(t => t.Visible);
			this.ToolbarsManager.RequestRefresh();
		}
	}
}
