// Stand-in for the vendor control library (not its code): the ribbon of a toolbars manager shown plainly: the application menu as a drop-down and the tabs in a strip, the selected tab's groups as boxes each with a row of tool buttons, the quick access toolbar above or below.
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
	internal sealed class RibbonView : Panel
	{
		private const int GroupRowHeight = 92;
		private readonly UltraToolbarsManager manager;
		private readonly Ribbon ribbon;

		internal RibbonView(UltraToolbarsManager manager)
			: this(manager, false)
		{
		}

		/// <summary>The ribbon's rows; tabsOnly (the auto-hidden ribbon's drop-down) leaves the quick access toolbar out and shows the tabs and groups.</summary>
		private RibbonView(UltraToolbarsManager manager, bool tabsOnly)
		{
			this.manager = manager;
			this.ribbon = manager.Ribbon;
			this.Dock = DockStyle.Top;
			List<Control> rows = new List<Control>();
			QuickAccessToolbar qatSettings = this.ribbon.QuickAccessToolbar;
			ToolStrip qat = tabsOnly || (qatSettings.Tools.Count == 0 && qatSettings.ContextMenuTools.Count == 0) ? null : this.CreateQuickAccessToolbar();
			if (qat != null && qatSettings.Location == QuickAccessToolbarLocation.AboveRibbon)
				rows.Add(qat);
			if (!tabsOnly && this.ribbon.TabItemAreaDisplayStyle == TabItemAreaDisplayStyle.AutoHide)
				rows.Add(this.CreateAutoHiddenStrip());
			else
			{
				rows.Add(this.CreateTabStrip());
				RibbonTab tab = this.ShownTab;
				if (!this.ribbon.IsMinimized && tab != null)
					rows.Add(this.CreateGroupRow(tab, null));
			}
			if (qat != null && qatSettings.Location == QuickAccessToolbarLocation.BelowRibbon)
				rows.Add(qat);
			int height = 0;
			for (int i = rows.Count - 1; i >= 0; i--)
			{
				rows[i].Dock = DockStyle.Top;
				this.Controls.Add(rows[i]);
				height += rows[i].Height;
			}
			this.Height = height;
		}

		/// <summary>The auto-hidden tab item area: the application menu and a button that drops the tabs and groups down over the form.</summary>
		private ToolStrip CreateAutoHiddenStrip()
		{
			ToolStrip strip = new ToolStrip { GripStyle = ToolStripGripStyle.Hidden, AutoSize = false, Height = 27 };
			strip.Items.Add(this.CreateApplicationMenuButton());
			ToolStripButton show = new ToolStripButton("\u2026") { ToolTipText = "Show the ribbon's tabs" };
			show.Click += (sender, e) =>
			{
				RibbonView tabs = new RibbonView(this.manager, true) { Dock = DockStyle.None, Width = System.Math.Max(200, this.Width - 10) };
				ToolStripDropDown dropDown = new ToolStripDropDown { Padding = Padding.Empty };
				this.tabDropDown = dropDown;
				dropDown.Items.Add(new ToolStripControlHost(tabs) { AutoSize = false, Size = tabs.Size, Margin = Padding.Empty });
				dropDown.Show(strip, new Point(0, strip.Height));
			};
			strip.Items.Add(show);
			return strip;
		}

		/// <summary>The tabs the ribbon shows (a tab of a hidden contextual tab group is left out).</summary>
		private IEnumerable<RibbonTab> VisibleTabs
		{
			get
			{
				foreach (RibbonTab tab in this.ribbon.Tabs)
					if (tab.ContextualTabGroup == null || tab.ContextualTabGroup.Visible)
						yield return tab;
			}
		}

		/// <summary>The selected tab, else the first one shown.</summary>
		private RibbonTab ShownTab
		{
			get
			{
				RibbonTab first = null;
				foreach (RibbonTab tab in this.VisibleTabs)
				{
					if (tab == this.ribbon.SelectedTab)
						return tab;
					if (first == null)
						first = tab;
				}
				return first;
			}
		}

		/// <summary>The application menu button, then a button for each tab (the shown one checked): a click selects the tab, or drops its groups down on a minimized ribbon.</summary>
		private ToolStrip CreateTabStrip()
		{
			ToolStrip strip = new ToolStrip { GripStyle = ToolStripGripStyle.Hidden, AutoSize = false, Height = 27 };
			strip.Items.Add(this.CreateApplicationMenuButton());
			RibbonTab shown = this.ShownTab;
			foreach (RibbonTab tab in this.VisibleTabs)
			{
				RibbonTab clicked = tab;
				string caption = tab.Caption ?? tab.Key;
				if (tab.ContextualTabGroup != null)
					caption = (tab.ContextualTabGroup.Caption ?? tab.ContextualTabGroup.Key) + ": " + caption;
				ToolStripButton button = new ToolStripButton(caption) { Checked = tab == shown && !this.ribbon.IsMinimized };
				button.Click += (sender, e) => this.OnTabClick(clicked, button);
				strip.Items.Add(button);
			}
			return strip;
		}

		private void OnTabClick(RibbonTab tab, ToolStripButton button)
		{
			if (!this.ribbon.IsMinimized)
			{
				this.ribbon.SelectedTab = tab;
				return;
			}
			if (this.manager.OnBeforeRibbonTabDropDown(tab))
				return;
			ToolStripDropDown dropDown = new ToolStripDropDown { Padding = Padding.Empty };
			this.tabDropDown = dropDown;
			Panel groups = this.CreateGroupRow(tab, dropDown);
			groups.Width = System.Math.Max(200, this.Width - 10);
			dropDown.Items.Add(new ToolStripControlHost(groups) { AutoSize = false, Size = groups.Size, Margin = Padding.Empty });
			dropDown.Closed += (sender, e) =>
			{
				this.manager.OnAfterRibbonTabCloseUp(tab);
				dropDown.BeginInvoke((MethodInvoker)dropDown.Dispose);
			};
			dropDown.Show(button.Owner, new Point(button.Bounds.Left, button.Owner.Height));
			this.manager.OnAfterRibbonTabDropDown(tab);
		}

		private ToolStripDropDown tabDropDown;

		/// <summary>A tab's groups still dropped down go with the ribbon.</summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing && this.tabDropDown != null && !this.tabDropDown.IsDisposed)
				this.tabDropDown.Dispose();
			base.Dispose(disposing);
		}

		/// <summary>The tab's groups side by side: a box with the group's caption around a row of its tools, and a launcher button where the group names a dialog box launcher tool.</summary>
		private Panel CreateGroupRow(RibbonTab tab, ToolStripDropDown closeOnClick)
		{
			FlowLayoutPanel row = new FlowLayoutPanel { WrapContents = false, AutoScroll = true, Height = GroupRowHeight + SystemInformation.HorizontalScrollBarHeight, Padding = new Padding(2, 0, 2, 0) };
			foreach (RibbonGroup group in tab.Groups)
			{
				GroupBox box = new GroupBox { Text = group.Caption ?? group.Key, Height = GroupRowHeight - 6, Margin = new Padding(2, 0, 2, 0) };
				ToolStrip tools = new ToolStrip { GripStyle = ToolStripGripStyle.Hidden, Dock = DockStyle.None, AutoSize = true, CanOverflow = false, BackColor = SystemColors.Control, Location = new Point(4, 16) };
				foreach (ToolBase instance in group.Tools)
				{
					RibbonToolSize size = instance.InstanceProps.PreferredSizeOnRibbon != RibbonToolSize.Default ? instance.InstanceProps.PreferredSizeOnRibbon
						: instance.InstanceProps.MinimumSizeOnRibbon != RibbonToolSize.Default ? instance.InstanceProps.MinimumSizeOnRibbon : group.PreferredToolSize;
					ToolStripItem item = ToolItems.Create(this.manager, instance, false, size);
					if (item == null)
						continue;
					if (instance.InstanceProps.IsFirstInGroup && tools.Items.Count > 0)
						tools.Items.Add(new ToolStripSeparator());
					tools.Items.Add(item);
				}
				if (!string.IsNullOrEmpty(group.DialogBoxLauncherKey) && this.manager.Tools.Exists(group.DialogBoxLauncherKey))
				{
					ToolBase launcher = this.manager.Tools[group.DialogBoxLauncherKey];
					ToolStripButton button = new ToolStripButton("\u2198") { Alignment = ToolStripItemAlignment.Right, ToolTipText = launcher.SharedProps.Caption ?? launcher.Key };
					button.Click += (sender, e) => this.manager.ClickTool(launcher);
					tools.Items.Add(button);
				}
				if (closeOnClick != null)
					tools.ItemClicked += (sender, e) => { if (!(e.ClickedItem is ToolStripDropDownItem)) closeOnClick.Close(); };
				box.Controls.Add(tools);
				Size toolsSize = tools.GetPreferredSize(Size.Empty);
				tools.Size = toolsSize;
				tools.Top = System.Math.Max(16, (box.Height - toolsSize.Height + 10) / 2);
				box.Width = System.Math.Max(toolsSize.Width + 10, TextRenderer.MeasureText(box.Text, box.Font).Width + 16);
				row.Controls.Add(box);
			}
			return row;
		}

		/// <summary>The application menu's drop-down: a click raises BeforeApplicationMenuDropDown (which can cancel it); it lists the navigation menu's tools
		/// for the 2010 file menu style, else the left area's tools, the right area's and the footer toolbar's.</summary>
		private ToolStripDropDownButton CreateApplicationMenuButton()
		{
			string caption = string.IsNullOrEmpty(this.ribbon.FileMenuButtonCaption) ? "File" : this.ribbon.FileMenuButtonCaption;
			ToolStripDropDownButton button = new ToolStripDropDownButton(caption);
			if (this.ribbon.ApplicationMenuButtonImage != null)
			{
				button.Image = this.ribbon.ApplicationMenuButtonImage;
				button.ImageScaling = ToolStripItemImageScaling.SizeToFit;
			}
			button.DropDownItems.Add(new ToolStripSeparator());
			ToolStripDropDownMenu menu = (ToolStripDropDownMenu)button.DropDown;
			button.DropDownOpening += (sender, e) =>
			{
				menu.Items.Clear();
				if (this.manager.OnBeforeApplicationMenuDropDown())
					return;
				ApplicationMenu appMenu = this.ribbon.ApplicationMenu;
				if (this.ribbon.FileMenuStyle == FileMenuStyle.ApplicationMenu2010 && this.ribbon.ApplicationMenu2010.NavigationMenu.Tools.Count > 0)
				{
					this.manager.AddMenuItems(menu, this.ribbon.ApplicationMenu2010.NavigationMenu.Tools);
					return;
				}
				foreach (ToolsCollection area in new ToolsCollection[] { appMenu.ToolAreaLeft.Tools, appMenu.ToolAreaRight.Tools, appMenu.FooterToolbar.Tools })
				{
					if (menu.Items.Count > 0 && area.Count > 0)
						menu.Items.Add(new ToolStripSeparator());
					this.manager.AddMenuItems(menu, area);
				}
			};
			button.DropDownOpened += (sender, e) => this.manager.OnAfterApplicationMenuDropDown();
			button.DropDownClosed += (sender, e) => this.manager.OnAfterApplicationMenuCloseUp();
			return button;
		}

		/// <summary>The quick access toolbar: its tools, the groups put on it (each a drop-down of the group's tools), and a drop-down whose checked items add or take out the tools its context menu offers.</summary>
		private ToolStrip CreateQuickAccessToolbar()
		{
			QuickAccessToolbar qat = this.ribbon.QuickAccessToolbar;
			ToolStrip strip = new ToolStrip { GripStyle = ToolStripGripStyle.Hidden, AutoSize = false, Height = 25 };
			foreach (ToolBase instance in qat.Tools)
			{
				ToolStripItem item = ToolItems.Create(this.manager, instance, false, RibbonToolSize.ImageOnly);
				if (item == null)
					continue;
				if (instance.InstanceProps.IsFirstInGroup && strip.Items.Count > 0)
					strip.Items.Add(new ToolStripSeparator());
				strip.Items.Add(item);
			}
			foreach (RibbonTab tab in this.ribbon.Tabs)
				foreach (RibbonGroup group in tab.Groups)
				{
					if (!group.IsOnQuickAccessToolbar)
						continue;
					ToolStripDropDownButton groupButton = new ToolStripDropDownButton(group.Caption ?? group.Key);
					List<ToolBase> groupTools = new List<ToolBase>(group.Tools);
					groupButton.DropDownItems.Add(new ToolStripSeparator());
					groupButton.DropDownOpening += (sender, e) => { groupButton.DropDownItems.Clear(); this.manager.AddMenuItems((ToolStripDropDownMenu)groupButton.DropDown, groupTools); };
					strip.Items.Add(groupButton);
				}
			if (qat.ContextMenuTools.Count > 0)
			{
				ToolStripDropDownButton customize = new ToolStripDropDownButton("\u25BE") { ShowDropDownArrow = false, ToolTipText = "Customize Quick Access Toolbar" };
				foreach (ToolBase instance in qat.ContextMenuTools)
				{
					ToolBase tool = ToolItems.Resolve(this.manager, instance);
					ToolStripMenuItem item = new ToolStripMenuItem(tool.SharedProps.Caption ?? tool.Key) { Checked = qat.Tools.Exists(tool.Key) };
					item.Click += (sender, e) =>
					{
						if (qat.Tools.Exists(tool.Key))
						{
							qat.Tools.Remove(tool.Key);
							this.manager.OnQuickAccessToolbarModified(QuickAccessToolbarChangeType.ToolRemoved, tool);
						}
						else
						{
							qat.Tools.AddTool(tool.Key);
							this.manager.OnQuickAccessToolbarModified(QuickAccessToolbarChangeType.ToolAdded, tool);
						}
					};
					customize.DropDownItems.Add(item);
				}
				strip.Items.Add(customize);
			}
			return strip;
		}
	}
}
