// Stand-in for the vendor control library (not its code): manages tools and shows its popup menu tools as context menus of the controls given to SetContextMenuUltra.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
	public class UltraToolbarsManager : Component, ISupportInitialize
	{
		private readonly ToolsCollection tools = new ToolsCollection();
		private readonly RibbonSettings ribbon = new RibbonSettings();

		public event BeforeToolDropdownEventHandler BeforeToolDropdown;
		public event ToolClickEventHandler ToolClick;

		public UltraToolbarsManager()
		{
		}

		public UltraToolbarsManager(IContainer container)
		{
			if (container != null)
				container.Add(this);
		}

		public ToolsCollection Tools
		{
			get { return this.tools; }
		}

		public RibbonSettings Ribbon
		{
			get { return this.ribbon; }
		}

		public int DesignerFlags { get; set; }
		public Control DockWithinContainer { get; set; }
		public Type DockWithinContainerBaseType { get; set; }
		public FormDisplayStyle FormDisplayStyle { get; set; }
		public int ShowFullMenusDelay { get; set; }
		public ToolbarStyle Style { get; set; }
		public IUIElementCreationFilter CreationFilter { get; set; }
		public IUIElementDrawFilter DrawFilter { get; set; }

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

		// Raises BeforeToolDropdown; unless cancelled, fills the menu with the popup's tools as the
		// shared settings of the manager's tools of the same keys have them.
		private bool FillMenu(ContextMenuStrip menu, string popupMenuKey)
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
				if (instance.InstanceProps.IsFirstInGroup && menu.Items.Count > 0)
					menu.Items.Add(new ToolStripSeparator());
				ToolStripMenuItem item = new ToolStripMenuItem(tool.SharedProps.Caption ?? tool.Key);
				item.Enabled = tool.SharedProps.Enabled;
				Appearance appearance = tool.SharedProps.AppearancesSmall.Appearance;
				if (appearance != null)
					item.Image = appearance.Image as Image;
				item.Click += (sender, args) => this.OnToolClick(new ToolClickEventArgs(tool));
				menu.Items.Add(item);
			}
			return true;
		}

		protected virtual void OnBeforeToolDropdown(BeforeToolDropdownEventArgs e)
		{
			if (this.BeforeToolDropdown != null)
				this.BeforeToolDropdown(this, e);
		}

		protected virtual void OnToolClick(ToolClickEventArgs e)
		{
			if (this.ToolClick != null)
				this.ToolClick(this, e);
		}
	}
}
