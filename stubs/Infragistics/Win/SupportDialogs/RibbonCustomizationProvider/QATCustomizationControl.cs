// Stand-in for the vendor control library (not its code): the control in which the user customizes the quick access toolbar's tools (shown plainly:
// the toolbar's tools in a list, with buttons to add the command picked on the left, take a tool out and move it up or down).
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using Infragistics.Win.UltraWinToolbars;

namespace Infragistics.Win.SupportDialogs.RibbonCustomizationProvider
{
	public class QATCustomizationControl : ToolsCustomizationControl
	{
		private readonly ListBox shown = new ListBox { Dock = DockStyle.Fill, IntegralHeight = false };

		/// <summary>The toolbar's tools as the user leaves them: each an instance the toolbar has (a stock one) or a tool of the manager added.</summary>
		private readonly List<ToolBase> tools = new List<ToolBase>();
		private readonly List<ToolBase> stock = new List<ToolBase>();

		public QATCustomizationControl()
		{
			this.Target.Controls.Add(this.shown);
			this.Target.Controls.Add(new Label { Text = "Quick Access Toolbar:", Dock = DockStyle.Top, Height = 20 });
			this.AddButton("Add >>", (sender, e) =>
			{
				ToolBase tool = this.SelectedCommand;
				if (tool == null || this.tools.Exists(t => t.Key == tool.Key))
					return;
				this.tools.Add(tool);
				this.ShowTools(this.tools.Count - 1);
			});
			this.AddButton("<< Remove", (sender, e) =>
			{
				int index = this.shown.SelectedIndex;
				if (index < 0 || (this.stock.Contains(this.tools[index]) && !this.Allows(StockItemModificationOption.Remove)))
					return;
				this.tools.RemoveAt(index);
				this.ShowTools(Math.Min(index, this.tools.Count - 1));
			});
			this.AddButton("Move Up", (sender, e) => this.Move(-1));
			this.AddButton("Move Down", (sender, e) => this.Move(1));
		}

		private void Move(int by)
		{
			int index = this.shown.SelectedIndex;
			int to = index + by;
			if (index < 0 || to < 0 || to >= this.tools.Count)
				return;
			if ((this.stock.Contains(this.tools[index]) || this.stock.Contains(this.tools[to])) && !this.Allows(StockItemModificationOption.Reorder))
				return;
			ToolBase tool = this.tools[index];
			this.tools[index] = this.tools[to];
			this.tools[to] = tool;
			this.ShowTools(to);
		}

		private void ShowTools(int selected)
		{
			this.shown.Items.Clear();
			foreach (ToolBase tool in this.tools)
			{
				ToolBase shared = ToolItems.Resolve(this.ToolbarsManager, tool);
				this.shown.Items.Add(CaptionOf(shared));
			}
			if (selected >= 0 && selected < this.tools.Count)
				this.shown.SelectedIndex = selected;
		}

		protected override void OnToolbarsManagerChanged()
		{
			this.tools.Clear();
			this.stock.Clear();
			if (this.ToolbarsManager != null)
			{
				this.tools.AddRange(this.ToolbarsManager.Ribbon.QuickAccessToolbar.Tools);
				this.stock.AddRange(this.tools);
			}
			this.shown.Items.Clear();
			if (this.ToolbarsManager != null)
				this.ShowTools(-1);
		}

		/// <summary>The toolbar gets the tools in the order left, raising QuickAccessToolbarModified for each tool taken out or added.</summary>
		protected override void Apply()
		{
			ToolsCollection qat = this.ToolbarsManager.Ribbon.QuickAccessToolbar.Tools;
			List<ToolBase> before = new List<ToolBase>(qat);
			if (before.Count == this.tools.Count && before.TrueForAll(t => this.tools.IndexOf(t) == before.IndexOf(t)))
				return;
			qat.Clear();
			foreach (ToolBase tool in this.tools)
			{
				if (before.Contains(tool))
					qat.Add(tool);
				else
					qat.AddTool(tool.Key);
			}
			foreach (ToolBase tool in before)
				if (!this.tools.Contains(tool))
					this.ToolbarsManager.OnQuickAccessToolbarModified(QuickAccessToolbarChangeType.ToolRemoved, tool);
			foreach (ToolBase tool in this.tools)
				if (!before.Contains(tool))
					this.ToolbarsManager.OnQuickAccessToolbarModified(QuickAccessToolbarChangeType.ToolAdded, tool);
		}
	}
}
