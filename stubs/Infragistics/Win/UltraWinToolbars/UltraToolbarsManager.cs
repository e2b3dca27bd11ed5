// Stand-in for the vendor control library (not its code): manages tools (state buttons, list, popup control and color picker tools), shows its popup menu tools as context menus of the controls given to SetContextMenuUltra, and has its dock areas show its toolbars and ribbon again when they change.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
	public class UltraToolbarsManager : Component, ISupportInitialize, IPopupItemProvider
	{
		private DefaultableBoolean touchEnabled;

		/// <summary>Whether the toolbars use touch metrics (Default: as the touch provider around their dock area says); a change shows the toolbars again.</summary>
		public DefaultableBoolean TouchEnabled
		{
			get { return this.touchEnabled; }
			set
			{
				this.touchEnabled = value;
				this.RequestRefresh();
			}
		}

		/// <summary>Whether the toolbars shown in the dock area use touch metrics (see TouchEnabled).</summary>
		internal bool IsTouchEnabled(Control dockArea)
		{
			return this.touchEnabled == DefaultableBoolean.Default ? Infragistics.Win.Touch.UltraTouchProvider.IsTouchEnabled(dockArea) : this.touchEnabled == DefaultableBoolean.True;
		}

		private readonly RootToolsCollection tools;
		private readonly Ribbon ribbon;
		private readonly UltraToolbarsCollection toolbars = new UltraToolbarsCollection();

		public event BeforeToolDropdownEventHandler BeforeToolDropdown;
		public event ToolClickEventHandler ToolClick;

		/// <summary>Raised when a tool's dropdown closes (a context menu given to SetContextMenuUltra).</summary>
		public event ToolDropdownEventHandler AfterToolCloseup;

		internal void OnAfterToolCloseup(ToolBase tool)
		{
			if (this.AfterToolCloseup != null)
				this.AfterToolCloseup(this, new ToolDropdownEventArgs(tool));
		}

		/// <summary>Raised before the ribbon's application menu shows (its DropDown()).</summary>
		public event BeforeApplicationMenu2010DisplayedEventHandler BeforeApplicationMenu2010Displayed;

		internal void OnBeforeApplicationMenu2010Displayed(BeforeApplicationMenu2010DisplayedEventArgs e)
		{
			if (this.BeforeApplicationMenu2010Displayed != null)
				this.BeforeApplicationMenu2010Displayed(this, e);
		}
		public event ToolEventHandler ToolValueChanged;

		// Ribbon, application menu and gallery events (the stand-in raises them where its ribbon's state changes in code).
		public event BeforeRibbonTabSelectedEventHandler BeforeRibbonTabSelected;
		public event RibbonTabEventHandler AfterRibbonTabSelected;
		public event BeforeRibbonTabDropDownEventHandler BeforeRibbonTabDropDown;
		public event RibbonTabEventHandler AfterRibbonTabDropDown;
		public event RibbonTabEventHandler AfterRibbonTabCloseUp;
		public event BeforeRibbonGroupDropDownEventHandler BeforeRibbonGroupDropDown;
		public event RibbonGroupEventHandler AfterRibbonGroupDropDown;
		public event RibbonGroupEventHandler AfterRibbonGroupCloseUp;
		public event CancelEventHandler BeforeApplicationMenuDropDown;
		public event EventHandler AfterApplicationMenuDropDown;
		public event EventHandler AfterApplicationMenuCloseUp;
		public event BeforeToolbarListDropdownEventHandler BeforeToolbarListDropdown;
		public event GalleryToolFilterChangeEventHandler GalleryToolFilterChange;
		public event QuickAccessToolbarModifiedEventHandler QuickAccessToolbarModified;
		public event ToolDropdownEventHandler AfterToolDropdown;

		/// <summary>Raises BeforeRibbonTabSelected; true when a handler cancelled the selection.</summary>
		internal bool OnBeforeRibbonTabSelected(RibbonTab tab)
		{
			BeforeRibbonTabSelectedEventArgs e = new BeforeRibbonTabSelectedEventArgs(tab);
			if (this.BeforeRibbonTabSelected != null)
				this.BeforeRibbonTabSelected(this, e);
			return e.Cancel;
		}

		internal void OnAfterRibbonTabSelected(RibbonTab tab)
		{
			if (this.AfterRibbonTabSelected != null)
				this.AfterRibbonTabSelected(this, new RibbonTabEventArgs(tab));
		}

		internal void OnGalleryToolFilterChange(PopupGalleryTool galleryTool, object filter)
		{
			if (this.GalleryToolFilterChange != null)
				this.GalleryToolFilterChange(this, new GalleryToolFilterChangeEventArgs(galleryTool, filter));
		}

		internal void OnQuickAccessToolbarModified(QuickAccessToolbarChangeType changeType, ToolBase tool)
		{
			if (this.QuickAccessToolbarModified != null)
				this.QuickAccessToolbarModified(this, new QuickAccessToolbarModifiedEventArgs(changeType, tool));
		}

		/// <summary>Raised when a tool's value changes (a combo box tool's chosen item).</summary>
		internal void RaiseToolValueChanged(ToolBase tool)
		{
			if (this.ToolValueChanged != null && this.EventManager.IsEnabled(ToolbarEventIds.ToolValueChanged))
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
		public bool IsGlassSupported { get; set; }
		public Control DockWithinContainer { get; set; }
		public Type DockWithinContainerBaseType { get; set; }
		public FormDisplayStyle FormDisplayStyle { get; set; }
		public int ShowFullMenusDelay { get; set; }
		public ToolbarStyle Style { get; set; }
		public bool UseAppStyling { get; set; } = true;
		private bool useLargeImagesOnToolbar;

		/// <summary>The toolbars show their tools' large images (the dock areas show them again).</summary>
		public bool UseLargeImagesOnToolbar
		{
			get { return this.useLargeImagesOnToolbar; }
			set { this.useLargeImagesOnToolbar = value; this.RequestRefresh(); }
		}
		public string StyleLibraryName { get; set; }
		public MiniToolbar MiniToolbar { get; } = new MiniToolbar();
		public RuntimeCustomizationOptions RuntimeCustomizationOptions { get; set; }

		/// <summary>Saves the layout (the stand-in's: the style and each tool's caption, visibility and enabled state).</summary>
		public void SaveAsBinary(System.IO.Stream stream, bool saveUserCustomizations)
		{
			System.IO.BinaryWriter writer = new System.IO.BinaryWriter(stream);
			writer.Write((int)this.Style);
			System.Collections.Generic.List<ToolBase> tools = new System.Collections.Generic.List<ToolBase>(this.Tools);
			writer.Write(tools.Count);
			foreach (ToolBase tool in tools)
			{
				writer.Write(tool.Key);
				writer.Write(tool.SharedProps.Caption ?? string.Empty);
				writer.Write(tool.SharedProps.Visible);
				writer.Write(tool.SharedProps.Enabled);
			}
			writer.Flush();
		}

		/// <summary>Loads what SaveAsBinary saved onto the tools that still exist.</summary>
		public void LoadFromBinary(System.IO.Stream stream)
		{
			System.IO.BinaryReader reader = new System.IO.BinaryReader(stream);
			this.Style = (ToolbarStyle)reader.ReadInt32();
			int count = reader.ReadInt32();
			for (int i = 0; i < count; i++)
			{
				string key = reader.ReadString();
				string caption = reader.ReadString();
				bool visible = reader.ReadBoolean();
				bool enabled = reader.ReadBoolean();
				if (!this.Tools.Exists(key))
					continue;
				SharedProps props = this.Tools[key].SharedProps;
				props.Caption = caption.Length == 0 ? null : caption;
				props.Visible = visible;
				props.Enabled = enabled;
			}
		}
		public bool Office2007UICompatibility { get; set; } = true;
		public Infragistics.Win.Notifications.NotificationBadgeSettings NotificationBadgeSettings { get; } = new Infragistics.Win.Notifications.NotificationBadgeSettings();
		public IUIElementCreationFilter CreationFilter { get; set; }
		private IUIElementDrawFilter drawFilter;

		/// <summary>Called as the dock areas draw their toolbars and the separators between tool groups.</summary>
		public IUIElementDrawFilter DrawFilter
		{
			get { return this.drawFilter; }
			set { this.drawFilter = value; this.RequestRefresh(); }
		}
		public Size ImageSizeSmall { get; set; }
		/// <summary>The image lists that integer tool images index.</summary>
		public ImageList ImageListLarge { get; set; }
		public ImageList ImageListSmall { get; set; }

		private int updateCount;

		/// <summary>Raised (once per change made outside BeginUpdate/EndUpdate) when what the dock areas show changes: tools, captions, toolbars, the ribbon.</summary>
		internal event System.EventHandler LayoutChanged;

		/// <summary>Tells the dock areas to show the tools again (held off between BeginUpdate and EndUpdate).</summary>
		internal void RequestRefresh()
		{
			if (this.updateCount == 0 && this.LayoutChanged != null)
				this.LayoutChanged(this, System.EventArgs.Empty);
		}

		/// <summary>Holds the dock areas' layout off until EndUpdate.</summary>
		public void BeginUpdate()
		{
			this.updateCount++;
		}

		/// <summary>The dock areas show the tools as they now are.</summary>
		public void EndUpdate()
		{
			if (this.updateCount > 0)
				this.updateCount--;
			this.RequestRefresh();
		}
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
			menu.Closed += (sender, e) =>
			{
				if (this.tools.Exists(popupMenuKey))
					this.OnAfterToolCloseup(this.tools[popupMenuKey]);
			};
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
			// A key the manager has no popup menu tool of shows no menu.
			PopupMenuTool popup = this.tools.Exists(popupMenuKey) ? this.tools[popupMenuKey] as PopupMenuTool : null;
			if (popup == null)
				return false;

			BeforeToolDropdownEventArgs e = new BeforeToolDropdownEventArgs(popup);
			this.OnBeforeToolDropdown(e);
			if (e.Cancel)
				return false;

			menu.Items.Clear();
			// The tools added to a toolbar's instance of the popup show in the menu too (the instance shares the popup's tools).
			System.Collections.Generic.List<ToolBase> instances = new System.Collections.Generic.List<ToolBase>(popup.Tools);
			foreach (UltraToolbar toolbar in this.Toolbars)
				foreach (ToolBase shown in toolbar.NonInheritedTools)
					if (shown != popup && shown is PopupMenuTool && shown.Key == popup.Key)
						instances.AddRange(((PopupMenuTool)shown).Tools);
			this.AddMenuItems(menu, instances);
			this.OnPopupMenuCreated(menu, popup);
			return true;
		}

		/// <summary>One menu item for each visible tool of the instances (by the manager's tool of its key), separators before tools that start a group.</summary>
		internal void AddMenuItems(ToolStripDropDownMenu menu, System.Collections.Generic.IEnumerable<ToolBase> instances)
		{
			foreach (ToolBase instance in instances)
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
				item.Tag = tool;
				item.Enabled = tool.SharedProps.Enabled;
				item.Checked = tool is StateButtonTool && ((StateButtonTool)tool).Checked;
				Appearance appearance = tool.SharedProps.AppearancesSmall.Appearance;
				if (appearance != null)
					item.Image = appearance.Image as Image;
				if (tool is PopupMenuTool)
				{
					// A popup menu tool in a menu opens its own menu of tools.
					string key = tool.Key;
					item.DropDownItems.Add(new ToolStripSeparator());
					item.DropDownOpening += (sender, args) => this.FillMenu((ToolStripDropDownMenu)item.DropDown, key);
					menu.Items.Add(item);
					continue;
				}
				item.Click += (sender, args) => this.ClickTool(tool);
				menu.Items.Add(item);
			}
		}

		/// <summary>Raises BeforeApplicationMenuDropDown; true when a handler cancelled the drop-down.</summary>
		internal bool OnBeforeApplicationMenuDropDown()
		{
			CancelEventArgs e = new CancelEventArgs();
			if (this.BeforeApplicationMenuDropDown != null)
				this.BeforeApplicationMenuDropDown(this, e);
			return e.Cancel;
		}

		internal void OnAfterApplicationMenuDropDown()
		{
			if (this.AfterApplicationMenuDropDown != null)
				this.AfterApplicationMenuDropDown(this, System.EventArgs.Empty);
		}

		internal void OnAfterApplicationMenuCloseUp()
		{
			if (this.AfterApplicationMenuCloseUp != null)
				this.AfterApplicationMenuCloseUp(this, System.EventArgs.Empty);
		}

		/// <summary>Raises BeforeRibbonTabDropDown (a tab of the minimized ribbon); true when a handler cancelled it.</summary>
		internal bool OnBeforeRibbonTabDropDown(RibbonTab tab)
		{
			BeforeRibbonTabDropDownEventArgs e = new BeforeRibbonTabDropDownEventArgs(tab);
			if (this.BeforeRibbonTabDropDown != null)
				this.BeforeRibbonTabDropDown(this, e);
			return e.Cancel;
		}

		internal void OnAfterRibbonTabDropDown(RibbonTab tab)
		{
			if (this.AfterRibbonTabDropDown != null)
				this.AfterRibbonTabDropDown(this, new RibbonTabEventArgs(tab));
		}

		internal void OnAfterRibbonTabCloseUp(RibbonTab tab)
		{
			if (this.AfterRibbonTabCloseUp != null)
				this.AfterRibbonTabCloseUp(this, new RibbonTabEventArgs(tab));
		}

		/// <summary>Set when a tab is picked by its key tip: the ribbon made anew shows the tab's key tips.</summary>
		internal bool KeyTipsOfTab { get; set; }

		/// <summary>Raises BeforeToolbarListDropdown (the ribbon's right-click menu); true when a handler cancelled it.</summary>
		internal bool OnBeforeToolbarListDropdown()
		{
			BeforeToolbarListDropdownEventArgs e = new BeforeToolbarListDropdownEventArgs();
			if (this.BeforeToolbarListDropdown != null)
				this.BeforeToolbarListDropdown(this, e);
			return e.Cancel;
		}

		/// <summary>Raises BeforeRibbonGroupDropDown (a collapsed group, or one on the quick access toolbar); true when a handler cancelled it.</summary>
		internal bool OnBeforeRibbonGroupDropDown(RibbonGroup group)
		{
			BeforeRibbonGroupDropDownEventArgs e = new BeforeRibbonGroupDropDownEventArgs(group);
			if (this.BeforeRibbonGroupDropDown != null)
				this.BeforeRibbonGroupDropDown(this, e);
			return e.Cancel;
		}

		internal void OnAfterRibbonGroupDropDown(RibbonGroup group)
		{
			if (this.AfterRibbonGroupDropDown != null)
				this.AfterRibbonGroupDropDown(this, new RibbonGroupEventArgs(group));
		}

		internal void OnAfterRibbonGroupCloseUp(RibbonGroup group)
		{
			if (this.AfterRibbonGroupCloseUp != null)
				this.AfterRibbonGroupCloseUp(this, new RibbonGroupEventArgs(group));
		}

		/// <summary>The creation filter sees the client area element of each popup menu that drops down.</summary>
		private void OnPopupMenuCreated(ToolStripDropDownMenu menu, PopupMenuTool popup)
		{
			if (this.CreationFilter == null)
				return;
			PopupMenuClientAreaUIElement element = new PopupMenuClientAreaUIElement(menu, popup);
			// The menu laid out has the size it is drawn at (under Mono its preferred size is narrower than that).
			menu.PerformLayout();
			element.Rect = new Rectangle(Point.Empty, menu.Size);
			this.CreationFilter.BeforeCreateChildElements(element);
			this.CreationFilter.AfterCreateChildElements(element);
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

		/// <summary>Raises BeforeToolDropdown for the tool (a gallery about to drop down); true when a handler cancelled it.</summary>
		internal bool RaiseBeforeToolDropdown(ToolBase tool)
		{
			BeforeToolDropdownEventArgs e = new BeforeToolDropdownEventArgs(tool);
			this.OnBeforeToolDropdown(e);
			return e.Cancel;
		}

		/// <summary>Raised after a tool (a popup menu or gallery) has dropped down.</summary>
		internal void OnAfterToolDropdown(ToolBase tool)
		{
			if (this.AfterToolDropdown != null)
				this.AfterToolDropdown(this, new ToolDropdownEventArgs(tool));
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
				item.Enabled = listItem.Enabled;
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
			// The checked tool of a set that doesn't allow all up stays checked; checking a tool of a set unchecks the set's others (Checked does it).
			if (optionSet == null || optionSet.AllowAllUp || !tool.Checked)
				tool.Checked = !tool.Checked;
		}

		/// <summary>The control with the name among the controls of the container the manager docks in.</summary>
		internal Control FindControl(string name)
		{
			if (this.DockWithinContainer == null || string.IsNullOrEmpty(name))
				return null;
			Control[] found = this.DockWithinContainer.Controls.Find(name, true);
			return found.Length > 0 ? found[0] : null;
		}

		/// <summary>Raised when the item under the mouse in a gallery changes (the item is null when the gallery is left).</summary>
		public event GalleryToolItemEventHandler GalleryToolActiveItemChange;

		/// <summary>Raised when an item of a gallery is clicked, after the gallery selects it.</summary>
		public event GalleryToolItemEventHandler GalleryToolItemClick;

		/// <summary>Does what moving the mouse onto the item of the gallery (or off the gallery, with a null item) does.</summary>
		internal void ActivateGalleryItem(PopupGalleryTool gallery, GalleryToolItem item)
		{
			if (this.GalleryToolActiveItemChange != null)
				this.GalleryToolActiveItemChange(this, new GalleryToolItemEventArgs(gallery, item));
		}

		/// <summary>Does what a click on the item of the gallery does: the gallery selects it and GalleryToolItemClick is raised.</summary>
		internal void ClickGalleryItem(PopupGalleryTool gallery, GalleryToolItem item)
		{
			gallery.SelectedItemKey = item.Key;
			if (this.GalleryToolItemClick != null)
				this.GalleryToolItemClick(this, new GalleryToolItemEventArgs(gallery, item));
		}

		/// <summary>Switches the manager's events on and off.</summary>
		public UltraToolbarsEventManager EventManager { get; } = new UltraToolbarsEventManager();

		private NavigationToolbar navigationToolbar;

		/// <summary>The back/forward toolbar with its navigation history.</summary>
		public NavigationToolbar NavigationToolbar
		{
			get { return this.navigationToolbar ?? (this.navigationToolbar = new NavigationToolbar(this)); }
		}

		public event AfterNavigationEventHandler AfterNavigation;

		/// <summary>Raised after a move back or forward through the navigation toolbar's history.</summary>
		protected internal virtual void OnAfterNavigation(AfterNavigationEventArgs e)
		{
			if (this.AfterNavigation != null && this.EventManager.IsEnabled(ToolbarEventIds.AfterNavigation))
				this.AfterNavigation(this, e);
		}

		protected virtual void OnToolClick(ToolClickEventArgs e)
		{
			if (this.ToolClick != null && this.EventManager.IsEnabled(ToolbarEventIds.ToolClick))
				this.ToolClick(this, e);
		}
	}
}
