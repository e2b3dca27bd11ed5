// Stand-in for the vendor control library (not its code): manages tools (state buttons, list, popup control and color picker tools) and shows its popup menu tools as context menus of the controls given to SetContextMenuUltra.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
	public class UltraToolbarsManager : Component, ISupportInitialize, IPopupItemProvider
	{
		private readonly RootToolsCollection tools;
		private readonly Ribbon ribbon;
		private readonly UltraToolbarsCollection toolbars = new UltraToolbarsCollection();

		public event BeforeToolDropdownEventHandler BeforeToolDropdown;
		public event ToolClickEventHandler ToolClick;

		/// <summary>Raised before the ribbon's application menu shows (its DropDown()).</summary>
		public event System.EventHandler<BeforeApplicationMenu2010DisplayedEventArgs> BeforeApplicationMenu2010Displayed;

		internal void OnBeforeApplicationMenu2010Displayed(BeforeApplicationMenu2010DisplayedEventArgs e)
		{
			if (this.BeforeApplicationMenu2010Displayed != null)
				this.BeforeApplicationMenu2010Displayed(this, e);
		}
		public event ToolEventHandler ToolValueChanged;

		/// <summary>Raised when a tool's value changes (a combo box tool's chosen item).</summary>
		internal void RaiseToolValueChanged(ToolBase tool)
		{
			if (this.ToolValueChanged != null)
				this.ToolValueChanged(this, new ToolEventArgs(tool));
		}

		public UltraToolbarsManager()
		{
			this.tools = new RootToolsCollection(this);
			this.ribbon = new Ribbon(this);
			this.toolbars.Manager = this;
		}

		public UltraToolbarsManager(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		public RootToolsCollection Tools
		{
			get { return this.tools; }
		}

		public UltraToolbarsCollection Toolbars
		{
			get { return this.toolbars; }
		}

		public Ribbon Ribbon
		{
			get { return this.ribbon; }
		}

		public int DesignerFlags { get; set; }
		public Control DockWithinContainer { get; set; }
		public Type DockWithinContainerBaseType { get; set; }
		public FormDisplayStyle FormDisplayStyle { get; set; }
		public int ShowFullMenusDelay { get; set; }
		public ToolbarStyle Style { get; set; }
		public bool Office2007UICompatibility { get; set; } = true;
		public Infragistics.Win.Notifications.NotificationBadgeSettings NotificationBadgeSettings { get; } = new Infragistics.Win.Notifications.NotificationBadgeSettings();
		public IUIElementCreationFilter CreationFilter { get; set; }
		public IUIElementDrawFilter DrawFilter { get; set; }
		public Size ImageSizeSmall { get; set; }
		public Color ImageTransparentColor { get; set; }

		private readonly OptionSetCollection optionSets = new OptionSetCollection();
		private readonly ToolbarSettings toolbarSettings = new ToolbarSettings();

		public OptionSetCollection OptionSets
		{
			get { return this.optionSets; }
		}

		public ToolbarSettings ToolbarSettings
		{
			get { return this.toolbarSettings; }
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}

		/// <summary>A right click on the control drops down the popup menu tool with the given key.</summary>
		public void SetContextMenuUltra(Control control, string popupMenuKey)
		{
			ContextMenuStrip menu = new ContextMenuStrip();
			menu.Opening += (sender, e) => e.Cancel = !this.FillMenu(menu, popupMenuKey);
			control.ContextMenuStrip = menu;
		}

		/// <summary>Drops down the popup menu tool with the given key below the control.</summary>
		internal void ShowPopup(string popupMenuKey, Control control)
		{
			ContextMenuStrip menu = new ContextMenuStrip();
			if (this.FillMenu(menu, popupMenuKey))
				menu.Show(control, new Point(0, control.Height));
		}

		/// <summary>Drops down the popup menu tool with the given key at the screen location.</summary>
		internal void ShowPopup(string popupMenuKey, Point screenLocation)
		{
			ContextMenuStrip menu = new ContextMenuStrip();
			if (this.FillMenu(menu, popupMenuKey))
				menu.Show(screenLocation);
		}

		// Raises BeforeToolDropdown; unless cancelled, fills the menu with the popup's tools as the
		// shared settings of the manager's tools of the same keys have them.
		internal bool FillMenu(ToolStripDropDownMenu menu, string popupMenuKey)
		{
			PopupMenuTool popup = this.tools[popupMenuKey] as PopupMenuTool;
			if (popup == null)
				return false;

			BeforeToolDropdownEventArgs e = new BeforeToolDropdownEventArgs(popup);
			this.OnBeforeToolDropdown(e);
			if (e.Cancel)
				return false;

			menu.Items.Clear();
			foreach (ToolBase instance in popup.Tools)
			{
				ToolBase tool = this.tools.Exists(instance.Key) ? this.tools[instance.Key] : instance;
				if (!tool.SharedProps.Visible)
					continue;
				if (tool is MdiWindowListTool)
				{
					this.AddMdiWindowItems(menu);
					continue;
				}
				if (instance.InstanceProps.IsFirstInGroup && menu.Items.Count > 0)
					menu.Items.Add(new ToolStripSeparator());
				if (tool is ListTool)
				{
					this.AddListItems(menu, (ListTool)tool);
					continue;
				}
				ToolStripMenuItem item = new ToolStripMenuItem(tool.SharedProps.Caption ?? tool.Key);
				item.Enabled = tool.SharedProps.Enabled;
				Appearance appearance = tool.SharedProps.AppearancesSmall.Appearance;
				if (appearance != null)
					item.Image = appearance.Image as Image;
				item.Click += (sender, args) => this.ClickTool(tool);
				menu.Items.Add(item);
			}
			return true;
		}

		// One item for each MDI child of the form the manager docks in; a click activates it.
		private void AddMdiWindowItems(ToolStripDropDownMenu menu)
		{
			Form form = this.DockWithinContainer as Form;
			if (form == null)
				return;
			foreach (Form child in form.MdiChildren)
			{
				Form window = child;
				ToolStripMenuItem item = new ToolStripMenuItem(window.Text);
				item.Checked = window == form.ActiveMdiChild;
				item.Click += (sender, args) => window.Activate();
				menu.Items.Add(item);
			}
		}

		protected virtual void OnBeforeToolDropdown(BeforeToolDropdownEventArgs e)
		{
			if (this.BeforeToolDropdown != null)
				this.BeforeToolDropdown(this, e);
		}

		// One item for each item of the list tool; a click selects it and raises ToolClick for the list tool.
		private void AddListItems(ToolStripDropDownMenu menu, ListTool listTool)
		{
			foreach (ListToolItem listItem in listTool.ListToolItems)
			{
				ListToolItem selected = listItem;
				ToolStripMenuItem item = new ToolStripMenuItem(listItem.Text ?? listItem.Key);
				item.Click += (sender, args) =>
				{
					listTool.SelectedItem = selected;
					this.ClickTool(listTool);
				};
				menu.Items.Add(item);
			}
		}

		/// <summary>Does what a click on the tool does: a state button changes its checked state (within its option set), a popup
		/// control container drops its control down at the mouse, a color picker asks for a color; then ToolClick is raised.</summary>
		internal void ClickTool(ToolBase tool)
		{
			StateButtonTool stateButton = tool as StateButtonTool;
			if (stateButton != null)
				this.ToggleStateButton(stateButton);
			PopupControlContainerTool container = tool as PopupControlContainerTool;
			if (container != null)
				container.ShowPopup(container.Control ?? this.FindControl(container.ControlName), Cursor.Position);
			PopupColorPickerTool colorPicker = tool as PopupColorPickerTool;
			if (colorPicker != null)
			{
				using (ColorDialog dialog = new ColorDialog())
				{
					dialog.Color = colorPicker.SelectedColor;
					if (dialog.ShowDialog() == DialogResult.OK)
						colorPicker.SelectedColor = dialog.Color;
				}
			}
			this.OnToolClick(new ToolClickEventArgs(tool));
		}

		private void ToggleStateButton(StateButtonTool tool)
		{
			OptionSet optionSet = tool.OptionSetKey != null ? this.optionSets[tool.OptionSetKey] : null;
			if (optionSet == null)
			{
				tool.Checked = !tool.Checked;
				return;
			}
			if (tool.Checked && !optionSet.AllowAllUp)
				return;
			tool.Checked = !tool.Checked;
			if (!tool.Checked)
				return;
			foreach (ToolBase other in this.tools)
			{
				StateButtonTool otherButton = other as StateButtonTool;
				if (otherButton != null && otherButton != tool && otherButton.OptionSetKey == tool.OptionSetKey)
					otherButton.Checked = false;
			}
		}

		/// <summary>The control with the name among the controls of the container the manager docks in.</summary>
		private Control FindControl(string name)
		{
			if (this.DockWithinContainer == null || string.IsNullOrEmpty(name))
				return null;
			Control[] found = this.DockWithinContainer.Controls.Find(name, true);
			return found.Length > 0 ? found[0] : null;
		}

		protected virtual void OnToolClick(ToolClickEventArgs e)
		{
			if (this.ToolClick != null)
				this.ToolClick(this, e);
		}
	}
}
