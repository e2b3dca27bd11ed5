// Stand-in for the vendor control library (not its code): the ribbon of a toolbars manager shown plainly: the application menu as a drop-down and the tabs in a strip, the selected tab's groups as boxes each with a row of tool buttons (collapsed from the right where they don't fit), the quick access toolbar above or below; a right-click menu, key tips, and the colours of the manager's style.
using System.Collections.Generic;
using System.Linq;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
	internal sealed class RibbonView : Panel, IMessageFilter
	{
		private const int GroupRowHeight = 92;
		private readonly UltraToolbarsManager manager;
		private readonly Ribbon ribbon;

		internal RibbonView(UltraToolbarsManager manager)
			: this(manager, null)
		{
		}

		private readonly bool tabsOnly;

		/// <summary>The ribbon's rows; shown in the auto-hidden ribbon's drop-down (tabsOnly), the tabs and groups without the application menu
		/// and quick access toolbar, a tool's click closing the drop-down.</summary>
		private RibbonView(UltraToolbarsManager manager, ToolStripDropDown dropDown)
		{
			this.manager = manager;
			this.ribbon = manager.Ribbon;
			this.tabsOnly = dropDown != null;
			this.closeOnClick = dropDown;
			this.Dock = DockStyle.Top;
			this.BuildRows();
			this.OnIdle(this, System.EventArgs.Empty);
			Application.Idle += this.OnIdle;
			if (!this.tabsOnly)
			{
				Application.AddMessageFilter(this);
				// A tab picked by its key tip made the ribbon anew: its tools' key tips show.
				this.showTabKeyTips = manager.KeyTipsOfTab;
				manager.KeyTipsOfTab = false;
			}
		}

		/// <summary>Makes the rows anew (the drop-down of the auto-hidden ribbon does on a tab click, showing that tab's groups).</summary>
		private void BuildRows()
		{
			while (this.Controls.Count > 0)
			{
				Control old = this.Controls[0];
				this.Controls.RemoveAt(0);
				old.Dispose();
			}
			List<Control> rows = new List<Control>();
			QuickAccessToolbar qatSettings = this.ribbon.QuickAccessToolbar;
			ToolStrip qat = this.tabsOnly || (qatSettings.Tools.Count == 0 && qatSettings.ContextMenuTools.Count == 0) ? null : this.CreateQuickAccessToolbar();
			if (qat != null && qatSettings.Location == QuickAccessToolbarLocation.AboveRibbon)
				rows.Add(qat);
			if (!this.tabsOnly && this.ribbon.TabItemAreaDisplayStyle == TabItemAreaDisplayStyle.AutoHide)
				rows.Add(this.CreateAutoHiddenStrip());
			else
			{
				rows.Add(this.CreateTabStrip());
				RibbonTab tab = this.ShownTab;
				if (!this.ribbon.IsMinimized && tab != null)
					rows.Add(this.CreateGroupRow(tab, this.closeOnClick));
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

		/// <summary>The auto-hidden tab item area: the application menu and a button that drops the tabs and groups down over the form
		/// (no tooltips here or on the tabs: Mono leaves a tooltip up over the menu or tabs dropped down, where it takes their clicks).</summary>
		private ToolStrip CreateAutoHiddenStrip()
		{
			ToolStrip strip = new ToolStrip { GripStyle = ToolStripGripStyle.Hidden, AutoSize = false, Height = 27, ShowItemToolTips = false };
			strip.Items.Add(this.CreateApplicationMenuButton());
			ToolStripButton show = new ToolStripButton("\u2026") { ToolTipText = "Show the ribbon's tabs" };
			show.Click += (sender, e) =>
			{
				ToolStripDropDown dropDown = new ToolStripDropDown { Padding = Padding.Empty };
				RibbonView tabs = new RibbonView(this.manager, dropDown) { Dock = DockStyle.None, Width = System.Math.Max(200, this.Width - 10) };
				this.autoHideDropDown = dropDown;
				dropDown.Items.Add(new ToolStripControlHost(tabs) { AutoSize = false, Size = tabs.Size, Margin = Padding.Empty });
				// A tab picked in it changes the ribbon (made anew) while it stays open: it goes once closed, and is shown at a
				// point on the screen rather than by the strip, which goes with the ribbon.
				dropDown.Closed += (s, a) => DisposeClosed(dropDown);
				dropDown.Show(strip.PointToScreen(new Point(0, strip.Height)));
			};
			strip.Items.Add(show);
			return strip;
		}

		/// <summary>The tabs the ribbon shows (a hidden tab, or one of a hidden contextual tab group, is left out).</summary>
		private IEnumerable<RibbonTab> VisibleTabs
		{
			get
			{
				foreach (RibbonTab tab in this.ribbon.Tabs)
					if (tab.Visible && (tab.ContextualTabGroup == null || tab.ContextualTabGroup.Visible))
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
			ToolStrip strip = new ToolStrip { GripStyle = ToolStripGripStyle.Hidden, AutoSize = false, Height = 27, ShowItemToolTips = false };
			if (!this.tabsOnly)
				strip.Items.Add(this.CreateApplicationMenuButton());
			RibbonTab shown = this.ShownTab;
			foreach (RibbonTab tab in this.VisibleTabs)
			{
				RibbonTab clicked = tab;
				string caption = tab.Caption ?? tab.Key;
				if (tab.ContextualTabGroup != null)
					caption = (tab.ContextualTabGroup.Caption ?? tab.ContextualTabGroup.Key) + ": " + caption;
				ToolStripButton button = new ToolStripButton(caption) { Checked = tab == shown && !this.ribbon.IsMinimized, Tag = tab };
				button.Click += (sender, e) => this.OnTabClick(clicked, button);
				strip.Items.Add(button);
			}
			strip.ContextMenuStrip = this.RibbonMenu;
			return strip;
		}

		private void OnTabClick(RibbonTab tab, ToolStripButton button)
		{
			if (!this.ribbon.IsMinimized)
			{
				this.ribbon.SelectedTab = tab;
				if (this.tabsOnly)
					this.BeginInvoke((MethodInvoker)this.BuildRows);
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
				DisposeClosed(dropDown);
			};
			dropDown.Show(button.Owner, new Point(button.Bounds.Left, button.Owner.Height));
			this.manager.OnAfterRibbonTabDropDown(tab);
		}

		/// <summary>A minimized ribbon's tab dropped down (goes with the ribbon).</summary>
		private ToolStripDropDown tabDropDown;

		/// <summary>The auto-hidden ribbon's tabs dropped down: a tab picked there makes the ribbon anew while it stays open.</summary>
		private ToolStripDropDown autoHideDropDown;

		/// <summary>Disposes a closed drop-down once its events are done. Mono keeps a drop-down shown by Show(...) as the application's
		/// keyboard capture after Close, and the next click then reaches the disposed drop-down: the capture is let go first.</summary>
		private static void DisposeClosed(ToolStripDropDown dropDown)
		{
			ReleaseCapture(dropDown);
			dropDown.BeginInvoke((MethodInvoker)dropDown.Dispose);
		}

		private static void ReleaseCapture(ToolStrip dropDown)
		{
			System.Reflection.PropertyInfo keyboardActive = typeof(ToolStrip).GetProperty("KeyboardActive", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic);
			if (keyboardActive != null && keyboardActive.CanWrite)
				keyboardActive.SetValue(dropDown, false, null);
		}

		/// <summary>Lets go the keyboard capture of the view's strips: Mono makes a strip the capture when focus moves onto it (the dialog
		/// closing by its cancel button), and the next key would then reach the disposed strip.</summary>
		private static void ReleaseCaptures(Control parent)
		{
			foreach (Control child in parent.Controls)
			{
				if (child is ToolStrip)
					ReleaseCapture((ToolStrip)child);
				ReleaseCaptures(child);
			}
		}

		/// <summary>A collapsed group's drop-down (goes with the ribbon).</summary>
		private ToolStripDropDown groupDropDown;

		/// <summary>The drop-down that shows this view (the auto-hidden ribbon's tabs): a tool clicked in it closes it.</summary>
		private ToolStripDropDown closeOnClick;

		/// <summary>A tab's groups dropped down go with the ribbon (the auto-hidden ribbon's tabs, while open, go once closed).</summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing && this.autoHideDropDown != null && !this.autoHideDropDown.IsDisposed && !this.autoHideDropDown.Visible)
				this.autoHideDropDown.Dispose();
			if (disposing && this.contextMenu != null)
				this.contextMenu.Dispose();
			foreach (ToolStripDropDown dropDown in new ToolStripDropDown[] { this.tabDropDown, this.groupDropDown })
				if (disposing && dropDown != null && !dropDown.IsDisposed)
				{
					ReleaseCapture(dropDown);
					dropDown.Dispose();
				}
			// The application menu, open as the ribbon goes (its form closing), closes with it: Mono would go on painting it with no strip to hang from.
			if (disposing && this.fileButton != null && !this.fileButton.IsDisposed && this.fileButton.DropDown.Visible)
			{
				this.fileButton.HideDropDown();
				ReleaseCapture(this.fileButton.DropDown);
			}
			if (disposing)
				ReleaseCaptures(this);
			Application.Idle -= this.OnIdle;
			Application.RemoveMessageFilter(this);
			base.Dispose(disposing);
		}

		/// <summary>The tab's groups side by side. Where they don't fit the row's width, groups from the right that may collapse
		/// (RibbonGroupSettings.CanCollapse) are shown collapsed: a button that drops the group's box down.</summary>
		private Panel CreateGroupRow(RibbonTab tab, ToolStripDropDown closeOnClick)
		{
			FlowLayoutPanel row = new FlowLayoutPanel { WrapContents = false, AutoScroll = true, Height = GroupRowHeight + SystemInformation.HorizontalScrollBarHeight, Padding = new Padding(2, 0, 2, 0) };
			List<GroupBox> boxes = new List<GroupBox>();
			List<GroupBox> collapsed = new List<GroupBox>();
			foreach (RibbonGroup group in tab.Groups)
			{
				if (!group.Visible)
					continue;
				GroupBox box = this.CreateGroupBox(group, closeOnClick);
				row.Controls.Add(box);
				boxes.Add(box);
				GroupBox small = group.Settings.CanCollapse == DefaultableBoolean.False ? null : this.CreateCollapsedGroup(group);
				if (small != null)
				{
					small.Visible = false;
					row.Controls.Add(small);
				}
				collapsed.Add(small);
			}
			row.Resize += (sender, e) =>
			{
				int width = row.Padding.Horizontal;
				foreach (GroupBox box in boxes)
					width += box.Width + box.Margin.Horizontal;
				bool[] collapse = new bool[boxes.Count];
				for (int i = boxes.Count - 1; i >= 0 && width > row.ClientSize.Width; i--)
				{
					if (collapsed[i] == null)
						continue;
					collapse[i] = true;
					width -= boxes[i].Width - collapsed[i].Width;
				}
				row.SuspendLayout();
				for (int i = 0; i < boxes.Count; i++)
				{
					boxes[i].Visible = !collapse[i];
					if (collapsed[i] != null)
						collapsed[i].Visible = collapse[i];
				}
				row.ResumeLayout();
			};
			return row;
		}

		/// <summary>A collapsed group: a box with the group's caption around a button (with its collapsed image) that drops the group down,
		/// raising BeforeRibbonGroupDropDown (which can cancel it), AfterRibbonGroupDropDown and, once closed, AfterRibbonGroupCloseUp.</summary>
		private GroupBox CreateCollapsedGroup(RibbonGroup group)
		{
			string caption = group.Caption ?? group.Key;
			ToolStrip strip = CreateGroupStrip();
			ToolStripButton button = new ToolStripButton(caption + " \u25BE") { TextImageRelation = TextImageRelation.ImageAboveText, AutoToolTip = false, Tag = group };
			button.Image = ToolItems.GetImage(this.manager, group.Settings.CollapsedAppearance);
			button.Click += (sender, e) =>
			{
				if (this.manager.OnBeforeRibbonGroupDropDown(group))
					return;
				ToolStripDropDown dropDown = new ToolStripDropDown { Padding = Padding.Empty };
				this.groupDropDown = dropDown;
				GroupBox content = this.CreateGroupBox(group, dropDown);
				dropDown.Items.Add(new ToolStripControlHost(content) { AutoSize = false, Size = content.Size, Margin = Padding.Empty });
				dropDown.Closed += (s, a) =>
				{
					this.manager.OnAfterRibbonGroupCloseUp(group);
					DisposeClosed(dropDown);
				};
				dropDown.Show(strip, new Point(0, strip.Height));
				this.manager.OnAfterRibbonGroupDropDown(group);
			};
			strip.Items.Add(button);
			return CreateBox(caption, strip);
		}

		private static ToolStrip CreateGroupStrip()
		{
			return new ToolStrip { GripStyle = ToolStripGripStyle.Hidden, Dock = DockStyle.None, AutoSize = true, CanOverflow = false, BackColor = SystemColors.Control, Location = new Point(4, 16) };
		}

		/// <summary>A box with the caption around the strip (sized to it), as a group shows on the ribbon.</summary>
		private static GroupBox CreateBox(string caption, ToolStrip strip)
		{
			GroupBox box = new GroupBox { Text = caption, Height = GroupRowHeight - 6, Margin = new Padding(2, 0, 2, 0) };
			box.Controls.Add(strip);
			Size stripSize = strip.GetPreferredSize(Size.Empty);
			strip.Size = stripSize;
			// Mono lays a strip not yet shown out only when its size changes, and counts a tool's scaled image only once laid out: laid out
			// here, the strip places its tools (also where the size was already the measured one) and takes the size they need.
			strip.PerformLayout();
			stripSize = strip.Size;
			strip.Top = System.Math.Max(16, (box.Height - stripSize.Height + 10) / 2);
			box.Width = System.Math.Max(stripSize.Width + 10, TextRenderer.MeasureText(caption, box.Font).Width + 16);
			return box;
		}

		/// <summary>A group: a box with the group's caption around a row of its tools, and a launcher button where the group names a dialog box launcher tool.</summary>
		private GroupBox CreateGroupBox(RibbonGroup group, ToolStripDropDown closeOnClick)
		{
			ToolStrip tools = CreateGroupStrip();
			foreach (ToolBase instance in group.Tools)
			{
				RibbonToolSize size = instance.InstanceProps.PreferredSizeOnRibbon != RibbonToolSize.Default ? instance.InstanceProps.PreferredSizeOnRibbon
					: instance.InstanceProps.MinimumSizeOnRibbon != RibbonToolSize.Default ? instance.InstanceProps.MinimumSizeOnRibbon : group.PreferredToolSize;
				ToolStripItem item = ToolItems.Create(this.manager, instance, false, size, closeOnClick);
				if (item == null)
					continue;
				if (instance.InstanceProps.IsFirstInGroup && tools.Items.Count > 0)
					tools.Items.Add(new ToolStripSeparator());
				tools.Items.Add(item);
				// A menu or gallery of the dropped-down group that closes (a pick, a click elsewhere, Escape) closes the group too, once Mono is done
				// with the close: Escape leaves the group's strip as the keyboard capture, which is let go before the group goes. One shown again
				// by then (a gallery's filter pick) keeps the group.
				ToolStripDropDownItem dropDownItem = item as ToolStripDropDownItem;
				if (closeOnClick != null && dropDownItem != null)
					dropDownItem.DropDown.Closed += (sender, e) => tools.BeginInvoke((MethodInvoker)(() =>
					{
						if (dropDownItem.DropDown.Visible)
							return;
						ReleaseCapture(tools);
						closeOnClick.Close();
					}));
			}
			if (!string.IsNullOrEmpty(group.DialogBoxLauncherKey) && this.manager.Tools.Exists(group.DialogBoxLauncherKey))
			{
				ToolBase launcher = this.manager.Tools[group.DialogBoxLauncherKey];
				ToolStripButton button = new ToolStripButton("\u2198") { Alignment = ToolStripItemAlignment.Right, ToolTipText = launcher.SharedProps.Caption ?? launcher.Key };
				button.Click += (sender, e) =>
				{
					if (closeOnClick != null)
						closeOnClick.Close();
					this.manager.ClickTool(launcher);
				};
				tools.Items.Add(button);
			}
			if (closeOnClick != null)
				tools.ItemClicked += (sender, e) => { if (!(e.ClickedItem is ToolStripDropDownItem)) closeOnClick.Close(); };
			tools.ContextMenuStrip = this.RibbonMenu;
			foreach (RibbonTab tab in this.ribbon.Tabs)
				if (tab.Groups.Contains(group))
					ToolBadges.Attach(tools, this.manager, tab.NotificationBadgeSettings);
			GroupBox box = CreateBox(group.Caption ?? group.Key, tools);
			box.ContextMenuStrip = this.RibbonMenu;
			return box;
		}

		/// <summary>The application menu's drop-down: a click raises BeforeApplicationMenuDropDown (which can cancel it); it lists the navigation menu's tools
		/// for the 2010 file menu style (raising BeforeApplicationMenu2010Displayed and opening the active content tool's item), else the left area's tools,
		/// the right area's and the footer toolbar's. ApplicationMenu2010.DropDown drops it down.</summary>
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
				menu.ResetBackColor();
				menu.ResetForeColor();
				if (this.manager.OnBeforeApplicationMenuDropDown())
					return;
				ApplicationMenu appMenu = this.ribbon.ApplicationMenu;
				if (this.ribbon.FileMenuStyle == FileMenuStyle.ApplicationMenu2010 && this.ribbon.ApplicationMenu2010.NavigationMenu.Tools.Count > 0)
				{
					this.ribbon.ApplicationMenu2010.OnDisplaying();
					this.manager.AddMenuItems(menu, this.ribbon.ApplicationMenu2010.NavigationMenu.Tools);
					// The navigation menu in the colours of its appearance.
					Appearance navigation = this.ribbon.ApplicationMenu2010.NavigationMenu.Settings.Appearance;
					if (!navigation.BackColor.IsEmpty)
						menu.BackColor = navigation.BackColor;
					if (!navigation.ForeColor.IsEmpty)
						menu.ForeColor = navigation.ForeColor;
				}
				else
					foreach (ToolsCollection area in new ToolsCollection[] { appMenu.ToolAreaLeft.Tools, appMenu.ToolAreaRight.Tools, appMenu.FooterToolbar.Tools })
					{
						if (menu.Items.Count > 0 && area.Count > 0)
							menu.Items.Add(new ToolStripSeparator());
						this.manager.AddMenuItems(menu, area);
					}
				ToolBadges.AttachItems(menu, this.manager, this.ribbon.ApplicationMenu2010.NotificationBadgeSettings);
			};
			button.DropDownOpened += (sender, e) =>
			{
				this.manager.OnAfterApplicationMenuDropDown();
				if (this.ribbon.FileMenuStyle == FileMenuStyle.ApplicationMenu2010)
					this.ribbon.ApplicationMenu2010.ShowContent(menu);
			};
			this.ribbon.ApplicationMenu2010.Button = button;
			button.DropDownClosed += (sender, e) => this.manager.OnAfterApplicationMenuCloseUp();
			this.fileButton = button;
			button.MouseEnter += (sender, e) => this.ShowFileButtonAppearance();
			button.MouseLeave += (sender, e) => this.ShowFileButtonAppearance();
			button.DropDownOpened += (sender, e) => this.ShowFileButtonAppearance();
			button.DropDownClosed += (sender, e) => this.ShowFileButtonAppearance();
			this.ShowFileButtonAppearance();
			return button;
		}

		private ToolStripDropDownButton fileButton;

		/// <summary>The file menu button in the colours of its appearance: the active one while its menu is open (the 2010 menu's header
		/// appearance, for that menu), the hot-track one under the mouse, else its own.</summary>
		private void ShowFileButtonAppearance()
		{
			ToolStripDropDownButton button = this.fileButton;
			if (button == null || button.IsDisposed)
				return;
			bool menu2010 = this.ribbon.FileMenuStyle == FileMenuStyle.ApplicationMenu2010;
			Appearance appearance = button.DropDown.Visible ? (menu2010 ? this.ribbon.ApplicationMenu2010.HeaderAppearance : this.ribbon.FileMenuButtonActiveAppearance)
				: button.Selected ? this.ribbon.FileMenuButtonHotTrackAppearance : this.ribbon.FileMenuButtonAppearance;
			Color back = appearance.BackColor.IsEmpty ? this.ribbon.FileMenuButtonAppearance.BackColor : appearance.BackColor;
			Color fore = appearance.ForeColor.IsEmpty ? this.ribbon.FileMenuButtonAppearance.ForeColor : appearance.ForeColor;
			if (back.IsEmpty)
				button.ResetBackColor();
			else
				button.BackColor = back;
			if (fore.IsEmpty)
				button.ResetForeColor();
			else
				button.ForeColor = fore;
		}

		private Color look = Color.Empty;

		/// <summary>The ribbon's colour for the manager's style and the Office colour scheme that style follows: the Office 2007 (also the
		/// default ribbon's) and 2010 schemes' blue, silver or black, Office 2013's white; each other style its own face colour (StyleLook).</summary>
		private Color LookColor()
		{
			switch (this.manager.Style)
			{
				case ToolbarStyle.Default:
				case ToolbarStyle.Office2007:
					switch (Office2007ColorTable.ColorScheme)
					{
						case Office2007ColorScheme.Black: return Color.FromArgb(141, 141, 141);
						case Office2007ColorScheme.Silver: return Color.FromArgb(208, 212, 221);
						default: return Color.FromArgb(191, 219, 255);
					}
				case ToolbarStyle.Office2010:
					switch (Office2010ColorTable.ColorScheme)
					{
						case Office2010ColorScheme.Black: return Color.FromArgb(170, 170, 170);
						case Office2010ColorScheme.Silver: return Color.FromArgb(233, 237, 241);
						default: return Color.FromArgb(207, 221, 238);
					}
				case ToolbarStyle.Office2013:
					return Color.White;
				default:
					return StyleLook.Face(this.manager.Style);
			}
		}

		/// <summary>While the application is idle the ribbon takes up a changed style or colour scheme, and the file menu button a changed appearance.</summary>
		private void OnIdle(object sender, System.EventArgs e)
		{
			Color color = this.LookColor();
			if (color != this.look)
			{
				this.look = color;
				if (color.IsEmpty)
					this.ResetBackColor();
				else
					this.BackColor = color;
			}
			this.ShowFileButtonAppearance();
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
					RibbonGroup shownGroup = group;
					groupButton.DropDownOpening += (sender, e) =>
					{
						groupButton.DropDownItems.Clear();
						if (!this.manager.OnBeforeRibbonGroupDropDown(shownGroup))
							this.manager.AddMenuItems((ToolStripDropDownMenu)groupButton.DropDown, groupTools);
					};
					groupButton.DropDownOpened += (sender, e) => this.manager.OnAfterRibbonGroupDropDown(shownGroup);
					groupButton.DropDownClosed += (sender, e) => this.manager.OnAfterRibbonGroupCloseUp(shownGroup);
					strip.Items.Add(groupButton);
				}
			// No tooltip: Mono keeps it up over the menu, where it takes the first click (as for drop-down tools in ToolItems).
			ToolStripDropDownButton customize = new ToolStripDropDownButton("\u25BE") { ShowDropDownArrow = false, AutoToolTip = false };
			customize.DropDownItems.Add(new ToolStripSeparator());
			// Filled as it opens, so that it offers what the customization provider allows now.
			customize.DropDownOpening += (s, ev) =>
			{
				customize.DropDownItems.Clear();
				foreach (ToolBase instance in qat.ContextMenuTools)
				{
					ToolBase tool = ToolItems.Resolve(this.manager, instance);
					ToolStripMenuItem item = new ToolStripMenuItem(tool.SharedProps.Caption ?? tool.Key) { Checked = qat.Tools.Exists(tool.Key) };
					item.Click += (sender, e) => this.ToggleOnQuickAccessToolbar(tool);
					customize.DropDownItems.Add(item);
				}
				if (customize.DropDownItems.Count > 0)
					customize.DropDownItems.Add(new ToolStripSeparator());
				this.AddRibbonCommands(customize.DropDownItems, null);
			};
			strip.Items.Add(customize);
			strip.ContextMenuStrip = this.RibbonMenu;
			ToolBadges.Attach(strip, this.manager, qat.NotificationBadgeSettings);
			return strip;
		}

		/// <summary>Puts the tool on the quick access toolbar, or takes it off, raising QuickAccessToolbarModified.</summary>
		private void ToggleOnQuickAccessToolbar(ToolBase tool)
		{
			QuickAccessToolbar qat = this.ribbon.QuickAccessToolbar;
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
		}

		/// <summary>The ribbon's own commands: put the tool on the quick access toolbar or take it off, customize the toolbar or the ribbon
		/// (in the dialog of the ribbon's RibbonCustomizationProvider, where it allows), show the toolbar below or above the ribbon, minimize the ribbon.</summary>
		private void AddRibbonCommands(ToolStripItemCollection items, ToolBase tool)
		{
			QuickAccessToolbar qat = this.ribbon.QuickAccessToolbar;
			if (tool != null)
				items.Add(new ToolStripMenuItem(qat.Tools.Exists(tool.Key) ? "Remove from Quick Access Toolbar" : "Add to Quick Access Toolbar", null, (s, e) => this.ToggleOnQuickAccessToolbar(tool)));
			Infragistics.Win.SupportDialogs.RibbonCustomizationProvider.IRibbonCustomizationProvider provider = this.ribbon.RibbonCustomizationProvider;
			if (provider != null && provider.AllowQATCustomizationResolved)
				items.Add(new ToolStripMenuItem("Customize Quick Access Toolbar...", null,
					(s, e) => this.Customize(Infragistics.Win.SupportDialogs.RibbonCustomizationProvider.RibbonCustomizationType.QuickAccessToolbar)));
			bool above = qat.Location == QuickAccessToolbarLocation.AboveRibbon;
			items.Add(new ToolStripMenuItem(above ? "Show Quick Access Toolbar Below the Ribbon" : "Show Quick Access Toolbar Above the Ribbon", null,
				(s, e) => qat.Location = above ? QuickAccessToolbarLocation.BelowRibbon : QuickAccessToolbarLocation.AboveRibbon));
			items.Add(new ToolStripSeparator());
			if (provider != null && provider.AllowRibbonCustomizationResolved)
				items.Add(new ToolStripMenuItem("Customize the Ribbon...", null,
					(s, e) => this.Customize(Infragistics.Win.SupportDialogs.RibbonCustomizationProvider.RibbonCustomizationType.Ribbon)));
			items.Add(new ToolStripMenuItem("Minimize the Ribbon", null, (s, e) => this.ribbon.IsMinimized = !this.ribbon.IsMinimized) { Checked = this.ribbon.IsMinimized });
		}

		/// <summary>Shows the customization dialog of the ribbon's provider; the ribbon then shows what it changed.</summary>
		private void Customize(Infragistics.Win.SupportDialogs.RibbonCustomizationProvider.RibbonCustomizationType type)
		{
			UltraToolbarsManager manager = this.manager;
			Infragistics.Win.SupportDialogs.RibbonCustomizationProvider.IRibbonCustomizationProvider provider = this.ribbon.RibbonCustomizationProvider;
			if (provider == null)
				return;
			provider.ShowCustomizationDialog(manager, type);
			manager.RequestRefresh();
		}

		private ContextMenuStrip contextMenu;

		/// <summary>The ribbon's right-click menu (raising BeforeToolbarListDropdown, which can cancel it): the ribbon's own commands, for the tool right-clicked.</summary>
		private ContextMenuStrip RibbonMenu
		{
			get
			{
				if (this.contextMenu != null)
					return this.contextMenu;
				ContextMenuStrip menu = new ContextMenuStrip();
				menu.Opening += (sender, e) =>
				{
					menu.Items.Clear();
					if (this.manager.OnBeforeToolbarListDropdown())
					{
						e.Cancel = true;
						return;
					}
					ToolStrip strip = menu.SourceControl as ToolStrip;
					ToolStripItem item = strip == null ? null : strip.GetItemAt(strip.PointToClient(Cursor.Position));
					this.AddRibbonCommands(menu.Items, item == null ? null : item.Tag as ToolBase);
					e.Cancel = false;
				};
				return this.contextMenu = menu;
			}
		}

		/// <summary>The key tips shown (the item each is on, and what typing it does), the keys typed so far, and whether they are the
		/// ribbon's own (level 0: the file menu button, the tabs, the quick access toolbar's tools) or the selected tab's (level 1: its tools and collapsed groups).</summary>
		private readonly List<System.Tuple<ToolStripItem, string, MethodInvoker>> keyTips = new List<System.Tuple<ToolStripItem, string, MethodInvoker>>();
		private readonly HashSet<ToolStripItem> keyTipPainted = new HashSet<ToolStripItem>();
		private bool showTabKeyTips;

		protected override void OnHandleCreated(System.EventArgs e)
		{
			base.OnHandleCreated(e);
			if (this.showTabKeyTips)
			{
				this.showTabKeyTips = false;
				this.BeginInvoke((MethodInvoker)(() => this.ShowKeyTips(1)));
			}
		}
		private int keyTipLevel = -1;
		private string keyTipTyped = string.Empty;
		private bool altAlone;

		/// <summary>Key tips, as the ribbon's keyboard access: Alt (pressed and let go alone) shows the key tips of the file menu button, the tabs
		/// (their KeyTip, else a letter of their caption) and the quick access toolbar's tools (1, 2, ...); typing one drops the menu down, selects
		/// the tab and shows its tools' and collapsed groups' key tips, or clicks the tool (a tool with a drop-down drops it down). Escape goes back,
		/// a click anywhere ends them.</summary>
		public bool PreFilterMessage(ref Message m)
		{
			const int KeyDown = 0x100, KeyUp = 0x101, SysKeyDown = 0x104, SysKeyUp = 0x105, LeftButtonDown = 0x201, RightButtonDown = 0x204;
			if (this.IsDisposed || !this.Visible)
				return false;
			Control target = Control.FromHandle(m.HWnd);
			Form form = this.FindForm();
			if (form == null || target == null || target.FindForm() != form)
				return false;
			Keys key = (Keys)((int)(long)m.WParam & (int)Keys.KeyCode);
			switch (m.Msg)
			{
				case KeyDown:
				case SysKeyDown:
					this.altAlone = key == Keys.Menu;
					if (this.keyTipLevel < 0 || key == Keys.Menu)
						return false;
					if (key == Keys.Escape)
					{
						if (this.keyTipLevel > 0)
							this.ShowKeyTips(0);
						else
							this.HideKeyTips();
						return true;
					}
					char typed = (char)(key >= Keys.NumPad0 && key <= Keys.NumPad9 ? '0' + (key - Keys.NumPad0) : (int)key);
					if (!char.IsLetterOrDigit(typed))
						return true;
					this.keyTipTyped += typed;
					System.Tuple<ToolStripItem, string, MethodInvoker> match = this.keyTips.Find(t => t.Item2 == this.keyTipTyped);
					if (match != null)
					{
						this.keyTipTyped = string.Empty;
						match.Item3();
					}
					else if (!this.keyTips.Exists(t => t.Item2.StartsWith(this.keyTipTyped)))
						this.keyTipTyped = string.Empty;
					return true;
				case KeyUp:
				case SysKeyUp:
					if (key == Keys.Menu && this.altAlone)
					{
						this.altAlone = false;
						if (this.keyTipLevel < 0)
							this.ShowKeyTips(0);
						else
							this.HideKeyTips();
						return true;
					}
					return this.keyTipLevel >= 0;
				case LeftButtonDown:
				case RightButtonDown:
					this.HideKeyTips();
					return false;
			}
			return false;
		}

		/// <summary>Shows the key tips of the level (0: the ribbon's own, 1: the selected tab's).</summary>
		private void ShowKeyTips(int level)
		{
			this.HideKeyTips();
			if (this.IsDisposed)
				return;
			this.keyTipLevel = level;
			HashSet<string> taken = new HashSet<string>();
			foreach (ToolStrip strip in this.KeyTipStrips(level))
				foreach (ToolStripItem item in strip.Items)
				{
					if (!item.Visible || !item.Enabled)
						continue;
					ToolStripItem shown = item;
					RibbonTab tab = item.Tag as RibbonTab;
					RibbonGroup group = item.Tag as RibbonGroup;
					ToolBase tool = item.Tag as ToolBase;
					string tip;
					MethodInvoker act;
					if (item == this.fileButton)
					{
						tip = "F";
						act = () => { this.HideKeyTips(); this.fileButton.ShowDropDown(); };
					}
					else if (tab != null)
					{
						tip = tab.KeyTip;
						act = () =>
						{
							this.HideKeyTips();
							if (this.ShownTab == tab)
								this.ShowKeyTips(1);
							else
							{
								this.manager.KeyTipsOfTab = true;
								this.ribbon.SelectedTab = tab;
							}
						};
					}
					else if (group != null || tool != null)
					{
						tip = level == 0 ? (this.keyTips.Count + 1).ToString() : group != null ? group.KeyTip : tool.SharedProps.KeyTip;
						act = () =>
						{
							this.HideKeyTips();
							ToolStripDropDownItem dropDown = shown as ToolStripDropDownItem;
							ToolStripControlHost host = shown as ToolStripControlHost;
							if (dropDown != null)
								dropDown.ShowDropDown();
							else if (host != null)
								host.Control.Focus();
							else
								shown.PerformClick();
						};
					}
					else
						continue;
					if (string.IsNullOrEmpty(tip))
					{
						string letters = new string((shown.Text ?? string.Empty).Where(char.IsLetterOrDigit).ToArray()).ToUpperInvariant();
						string first = letters.Length > 0 ? letters.Substring(0, 1) : "K";
						tip = first;
						for (int n = 1; taken.Contains(tip); n++)
							tip = first + n;
					}
					tip = tip.ToUpperInvariant();
					taken.Add(tip);
					this.keyTips.Add(System.Tuple.Create(shown, tip, act));
					if (this.keyTipPainted.Add(shown))
						shown.Paint += this.OnKeyTipItemPaint;
					shown.Invalidate();
				}
		}

		/// <summary>The strips whose items get key tips: the tab strip and quick access toolbar (level 0), the shown tab's group strips (level 1).</summary>
		private IEnumerable<ToolStrip> KeyTipStrips(int level)
		{
			Stack<Control> controls = new Stack<Control>(this.Controls.Cast<Control>());
			while (controls.Count > 0)
			{
				Control control = controls.Pop();
				if (!control.Visible)
					continue;
				ToolStrip strip = control as ToolStrip;
				if (strip == null)
				{
					foreach (Control child in control.Controls)
						controls.Push(child);
					continue;
				}
				bool rowStrip = strip.Parent == this;
				if (rowStrip == (level == 0))
					yield return strip;
			}
		}

		private void HideKeyTips()
		{
			foreach (System.Tuple<ToolStripItem, string, MethodInvoker> tip in this.keyTips)
				if (!tip.Item1.IsDisposed)
					tip.Item1.Invalidate();
			this.keyTips.Clear();
			this.keyTipLevel = -1;
			this.keyTipTyped = string.Empty;
		}

		/// <summary>An item's key tip: its letters in a small box at the bottom of the item.</summary>
		private void OnKeyTipItemPaint(object sender, PaintEventArgs e)
		{
			System.Tuple<ToolStripItem, string, MethodInvoker> tip = this.keyTips.Find(t => t.Item1 == sender);
			if (tip == null)
				return;
			ToolStripItem item = tip.Item1;
			using (Font font = new Font(item.Font.FontFamily, 8f, FontStyle.Bold))
			using (StringFormat format = new StringFormat { Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Center })
			{
				Size size = Size.Ceiling(e.Graphics.MeasureString(tip.Item2, font));
				Rectangle box = new Rectangle((item.Width - size.Width - 4) / 2, System.Math.Max(0, item.Height - size.Height - 2), size.Width + 4, size.Height + 2);
				e.Graphics.FillRectangle(SystemBrushes.Info, box);
				e.Graphics.DrawRectangle(SystemPens.InfoText, box.X, box.Y, box.Width - 1, box.Height - 1);
				e.Graphics.DrawString(tip.Item2, font, SystemBrushes.InfoText, box, format);
			}
		}
	}
}
