// Stand-in for the vendor control library (not its code): what the ribbon and quick access toolbar customization controls share, shown plainly:
// on the left the commands to choose from (popular ones, all, the application menu's and each tab's), in the middle the buttons of the control,
// on the right what is customized. The changes are made to the ribbon when the dialog the control is on closes with OK.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinToolbars;

namespace Infragistics.Win.SupportDialogs.RibbonCustomizationProvider
{
	public abstract class ToolsCustomizationControl : UserControl
	{
		private readonly ComboBox source = new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList, Dock = DockStyle.Top };
		private readonly ListBox commands = new ListBox { Dock = DockStyle.Fill, IntegralHeight = false };
		private readonly List<ToolBase> commandTools = new List<ToolBase>();
		private UltraToolbarsManager toolbarsManager;
		private bool showApplicationMenuCommands;

		/// <summary>The buttons between the commands and what is customized.</summary>
		protected readonly FlowLayoutPanel Buttons = new FlowLayoutPanel { Dock = DockStyle.Fill, FlowDirection = FlowDirection.TopDown, Padding = new Padding(4, 40, 4, 4) };

		/// <summary>Where the control shows what is customized.</summary>
		protected readonly Panel Target = new Panel { Dock = DockStyle.Fill };

		protected ToolsCustomizationControl()
		{
			this.Dock = DockStyle.Fill;
			TableLayoutPanel layout = new TableLayoutPanel { Dock = DockStyle.Fill, ColumnCount = 3, RowCount = 1 };
			layout.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 50));
			layout.ColumnStyles.Add(new ColumnStyle(SizeType.Absolute, 130));
			layout.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 50));
			Panel left = new Panel { Dock = DockStyle.Fill };
			left.Controls.Add(this.commands);
			left.Controls.Add(this.source);
			left.Controls.Add(new Label { Text = "Choose commands from:", Dock = DockStyle.Top, Height = 20 });
			layout.Controls.Add(left, 0, 0);
			layout.Controls.Add(this.Buttons, 1, 0);
			layout.Controls.Add(this.Target, 2, 0);
			this.Controls.Add(layout);
			this.source.SelectedIndexChanged += (sender, e) => this.ListCommands();
		}

		/// <summary>A button of the control.</summary>
		protected Button AddButton(string text, EventHandler click)
		{
			Button button = new Button { Text = text, Width = 118 };
			button.Click += click;
			this.Buttons.Controls.Add(button);
			return button;
		}

		/// <summary>The manager customized; its commands are listed and the control shows what it customizes.</summary>
		public UltraToolbarsManager ToolbarsManager
		{
			get { return this.toolbarsManager; }
			set
			{
				this.toolbarsManager = value;
				this.ListSources();
				this.OnToolbarsManagerChanged();
			}
		}

		/// <summary>Shows what the control customizes of the manager.</summary>
		protected abstract void OnToolbarsManagerChanged();

		/// <summary>Makes the changes the user made (the dialog closed with OK).</summary>
		protected abstract void Apply();

		/// <summary>What the user may change of the stock items (those the ribbon had when the control was shown).</summary>
		public StockItemModificationOption StockItemModificationOptions { get; set; }

		/// <summary>Whether the application menu's commands are offered too (set by the provider's dialog).</summary>
		internal bool ShowApplicationMenuCommands
		{
			get { return this.showApplicationMenuCommands; }
			set
			{
				this.showApplicationMenuCommands = value;
				this.ListSources();
			}
		}

		/// <summary>Whether the option allows changing a stock item.</summary>
		protected bool Allows(StockItemModificationOption option)
		{
			return (this.StockItemModificationOptions & option) == option;
		}

		/// <summary>The command picked in the list (null for none).</summary>
		protected ToolBase SelectedCommand
		{
			get { return this.commands.SelectedIndex >= 0 ? this.commandTools[this.commands.SelectedIndex] : null; }
		}

		/// <summary>The text a tool is shown by.</summary>
		protected static string CaptionOf(ToolBase tool)
		{
			return tool.SharedProps.Caption ?? tool.Key;
		}

		private void ListSources()
		{
			this.source.Items.Clear();
			if (this.toolbarsManager == null)
				return;
			this.source.Items.Add("Popular Commands");
			this.source.Items.Add("All Commands");
			if (this.showApplicationMenuCommands)
				this.source.Items.Add("Application Menu");
			foreach (RibbonTab tab in this.toolbarsManager.Ribbon.Tabs)
				this.source.Items.Add("Tab: " + (tab.Caption ?? tab.Key));
			this.source.SelectedIndex = 0;
		}

		/// <summary>Lists the commands of the source picked: the popular tools, all tools, the application menu's or a tab's.</summary>
		private void ListCommands()
		{
			this.commands.Items.Clear();
			this.commandTools.Clear();
			if (this.toolbarsManager == null || this.source.SelectedIndex < 0)
				return;
			Ribbon ribbon = this.toolbarsManager.Ribbon;
			List<ToolBase> tools = new List<ToolBase>();
			int index = this.source.SelectedIndex;
			int tabIndex = index - (this.showApplicationMenuCommands ? 3 : 2);
			if (index <= 1)
			{
				foreach (ToolBase tool in this.toolbarsManager.Tools)
					if (index == 1 || tool.SharedProps.PopularCommand)
						tools.Add(tool);
			}
			else if (tabIndex < 0)
			{
				foreach (ToolsCollection area in new ToolsCollection[] { ribbon.ApplicationMenu.ToolAreaLeft.Tools, ribbon.ApplicationMenu.ToolAreaRight.Tools,
					ribbon.ApplicationMenu.FooterToolbar.Tools, ribbon.ApplicationMenu2010.NavigationMenu.Tools })
					tools.AddRange(area);
			}
			else if (tabIndex < ribbon.Tabs.Count)
				foreach (RibbonGroup group in ribbon.Tabs[tabIndex].Groups)
					tools.AddRange(group.Tools);
			foreach (ToolBase instance in tools)
			{
				ToolBase tool = ToolItems.Resolve(this.toolbarsManager, instance);
				if (this.commandTools.Contains(tool) || tool is LabelTool)
					continue;
				this.commandTools.Add(tool);
				this.commands.Items.Add(CaptionOf(tool));
			}
		}

		/// <summary>The changes are made when the form the control is on closes with OK (once).</summary>
		protected override void OnLoad(EventArgs e)
		{
			base.OnLoad(e);
			Form form = this.FindForm();
			if (form == null)
				return;
			FormClosedEventHandler closed = null;
			closed = (sender, args) =>
			{
				form.FormClosed -= closed;
				if (form.DialogResult == DialogResult.OK && this.toolbarsManager != null)
					this.Apply();
			};
			form.FormClosed += closed;
		}
	}
}
