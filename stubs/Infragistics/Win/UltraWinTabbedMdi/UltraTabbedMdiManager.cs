// Stand-in for the vendor control library (not its code): a tabbed MDI manager (keeps its settings and a tab model: a tab per MDI child in a group; while Enabled, each group shows as a tab strip over the MDI client with its forms borderless under it, the selected tab's form in front).
using System.ComponentModel;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class UltraTabbedMdiManager : Component, ISupportInitialize
	{
		public MdiTabGroupSettings TabGroupSettings { get; } = new MdiTabGroupSettings();
		public MdiTabSettings TabSettings { get; } = new MdiTabSettings();

		/// <summary>The tab groups showing the tabs of the visible MDI children (the children themselves stay ordinary MDI windows).</summary>
		public MdiTabGroupsCollection TabGroups { get; } = new MdiTabGroupsCollection();

		/// <summary>Raised when a property of the manager is set.</summary>
		public event PropertyChangedEventHandler PropertyChanged;

		private void NotifyPropChange(TabbedMdiPropertyIds propId)
		{
			if (this.PropertyChanged != null)
				this.PropertyChanged(this, new PropertyChangedEventArgs(new Infragistics.Shared.PropChangeInfo(this, propId)));
			this.LayoutTabs();
		}
		public UltraTabbedMdiManager()
		{
			this.HookSettings(this.TabSettings);
			this.TabGroupSettings.SubObjectPropChanged += this.OnSettingsChanged;
			this.TabGroupSettings.TabAreaAppearance.Changed += this.OnAppearanceChanged;
		}

		public UltraTabbedMdiManager(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		private Form mdiParent;

		/// <summary>The MDI parent whose children get tabs: each child gets a tab as it joins the parent's MDI client.</summary>
		public Form MdiParent
		{
			get { return this.mdiParent; }
			set
			{
				if (this.mdiParent == value)
					return;
				this.UnhookParent();
				this.mdiParent = value;
				this.HookParent();
			}
		}

		private bool enabled = true;

		/// <summary>Whether the MDI children are shown as tabs (off: the strips go and the forms get their borders back).</summary>
		public bool Enabled
		{
			get { return this.enabled; }
			set { this.enabled = value; this.LayoutTabs(); }
		}

		public event StoreTabEventHandler StoreTab;
		public event RestoreTabEventHandler RestoreTab;

		// The tab events (the tab model below raises those its changes drive; the others are raised by whoever drives the tabs).
		public event MdiTabContextMenuEventHandler InitializeContextMenu;
		public event MdiTabEventHandler InitializeTab;
		public event MdiTabGroupEventHandler InitializeTabGroup;
		public event CancelableMdiTabEventHandler TabClosing;
		public event MdiTabEventHandler TabClosed;
		public event CancelableMdiTabEventHandler TabDragging;
		public event MdiTabDroppedEventHandler TabDropped;
		public event MdiTabDragOverEventHandler TabDragOver;
		public event MdiTabGroupResizingEventHandler TabGroupResizing;
		public event MdiTabGroupResizedEventHandler TabGroupResized;
		public event MdiTabGroupScrollingEventHandler TabGroupScrolling;
		public event MdiTabGroupScrolledEventHandler TabGroupScrolled;
		public event CancelableMdiTabEventHandler TabSelecting;
		public event MdiTabEventHandler TabSelected;
		public event MdiTabEventHandler TabDisplaying;
		public event MdiTabEventHandler TabDisplayed;
		public event MdiTabMovingEventHandler TabMoving;
		public event MdiTabEventHandler TabMoved;
		public event MdiSplitterDraggingEventHandler SplitterDragging;
		public event MdiTabGroupEventHandler SplitterDragged;
		public event MdiTabEventHandler TabActivated;

		/// <summary>Saves the settings (the manager's, with its tab and tab group settings: WriteSettings) and, for each MDI child of the MdiParent, whether it is visible, the PersistedInfo its StoreTab handler gives it (as text), its tab's own settings and the tab group (counted among the groups holding tabs: nested groups come back unnested) and place its tab shows in; then the groups' orientation, extents and settings.</summary>
		public void SaveAsBinary(System.IO.Stream stream)
		{
			System.IO.BinaryWriter writer = new System.IO.BinaryWriter(stream);
			// 1 = Enabled, 2 = the settings follow (earlier layouts wrote a bool here: 0 or 1).
			writer.Write((byte)(this.Enabled ? 3 : 2));
			writer.Write((int)this.ViewStyle);
			WriteSettings(writer, this);
			Form[] children = this.MdiParent != null ? this.MdiParent.MdiChildren : new Form[0];
			writer.Write(children.Length);
			List<MdiTabGroup> groups = this.Leaves();
			bool grouped = false;
			for (int i = 0; i < children.Length; i++)
			{
				MdiTab tab = new MdiTab { Index = i, Form = children[i], TextResolved = children[i].Text };
				if (this.StoreTab != null)
					this.StoreTab(this, new StoreTabEventArgs(tab));
				MdiTab shown = this.TabFromForm(children[i]);
				MdiTabGroup group = shown != null ? shown.TabGroup : null;
				// One byte per tab: 1 = PersistedInfo follows, 2 = the form was hidden, 4 = its group's index and its place there follow, 8 = the tab's settings follow (earlier layouts wrote a bool here: 0 or 1).
				writer.Write((byte)((tab.PersistedInfo != null ? 1 : 0) | (children[i].Visible ? 0 : 2) | (group != null ? 4 : 0) | (shown != null ? 8 : 0)));
				if (tab.PersistedInfo != null)
					writer.Write(tab.PersistedInfo.ToString());
				if (group != null)
				{
					writer.Write(groups.IndexOf(group));
					writer.Write(shown.Index);
					grouped = true;
				}
				if (shown != null)
					WriteSettings(writer, shown);
			}
			if (grouped)
			{
				writer.Write((int)this.Orientation);
				writer.Write(groups.Count);
				foreach (MdiTabGroup group in groups)
					writer.Write(group.Extent);
				foreach (MdiTabGroup group in groups)
					WriteSettings(writer, group);
			}
			writer.Flush();
		}

		/// <summary>Loads what SaveAsBinary saved, raising RestoreTab for each saved tab (WasVisible tells whether its form was visible); a restored form shown meanwhile gets its tab in its saved group and its tab its settings, and the groups get back their order of tabs, orientation, extents and settings (a layout saved before settings were kept leaves them as they are).</summary>
		public void LoadFromBinary(System.IO.Stream stream)
		{
			System.IO.BinaryReader reader = new System.IO.BinaryReader(stream);
			byte saved = reader.ReadByte();
			this.Enabled = (saved & 1) != 0;
			this.ViewStyle = (ViewStyle)reader.ReadInt32();
			if ((saved & 2) != 0)
				ReadSettings(reader, this);
			int count = reader.ReadInt32();
			List<SavedPlace> places = new List<SavedPlace>();
			this.restoredGroups = new Dictionary<int, MdiTabGroup>();
			this.BeginUpdate();
			try
			{
				for (int i = 0; i < count; i++)
				{
					MdiTab tab = new MdiTab { Index = i };
					byte flags = reader.ReadByte();
					if ((flags & 1) != 0)
						tab.PersistedInfo = reader.ReadString();
					SavedPlace place = new SavedPlace { Group = -1 };
					if ((flags & 4) != 0)
					{
						place.Group = reader.ReadInt32();
						place.Index = reader.ReadInt32();
					}
					RestoreTabEventArgs args = new RestoreTabEventArgs(tab) { WasVisible = (flags & 2) == 0 };
					this.restoringGroup = place.Group;
					try
					{
						if (this.RestoreTab != null)
							this.RestoreTab(this, args);
					}
					finally
					{
						this.restoringGroup = -1;
					}
					tab.Form = args.Form;
					place.Form = args.Form;
					if ((flags & 8) != 0)
						ReadSettings(reader, (object)this.TabFromForm(args.Form) ?? tab);
					if (place.Group >= 0)
						places.Add(place);
				}
				if (places.Count > 0)
				{
					this.Orientation = (Orientation)reader.ReadInt32();
					int[] extents = new int[reader.ReadInt32()];
					for (int i = 0; i < extents.Length; i++)
						extents[i] = reader.ReadInt32();
					foreach (KeyValuePair<int, MdiTabGroup> pair in this.restoredGroups)
						pair.Value.Extent = pair.Key < extents.Length ? extents[pair.Key] : 0;
					for (int i = 0; i < extents.Length && (saved & 2) != 0; i++)
					{
						MdiTabGroup group;
						ReadSettings(reader, this.restoredGroups.TryGetValue(i, out group) ? group : new MdiTabGroup());
					}
					// Each group's tabs in their saved order.
					places.Sort((x, y) => x.Index.CompareTo(y.Index));
					foreach (SavedPlace place in places)
					{
						MdiTab tab = this.TabFromForm(place.Form);
						MdiTabGroup group;
						if (tab != null && this.restoredGroups.TryGetValue(place.Group, out group) && tab.TabGroup == group)
						{
							group.Tabs.Remove(tab);
							group.Tabs.Add(tab);
						}
					}
				}
			}
			finally
			{
				this.restoredGroups = null;
				this.EndUpdate();
			}
		}

		/// <summary>
		/// Writes the settings of the manager, a tab group or a tab: each public setting that differs from a new one's, by name, as
		/// invariant text, and by name the settings of each appearance, its font data and the tab or tab group settings it holds
		/// (which ReadSettings tells apart by the property); an empty name ends them. Images and other references are not kept.
		/// </summary>
		private static void WriteSettings(System.IO.BinaryWriter writer, object settings)
		{
			object defaults = System.Activator.CreateInstance(settings.GetType());
			foreach (System.Reflection.PropertyInfo property in settings.GetType().GetProperties())
			{
				object value = property.GetValue(settings, null);
				TypeConverter converter = TypeDescriptor.GetConverter(property.PropertyType);
				if (property.GetSetMethod() == null && (value is AppearanceBase || value is FontData || value is MdiTabSettings || value is MdiTabGroupSettings))
				{
					writer.Write(property.Name);
					WriteSettings(writer, value);
				}
				else if (property.GetSetMethod() != null && (property.PropertyType.IsValueType || value is string) && !Equals(value, property.GetValue(defaults, null))
					&& (value is DefaultableInteger || converter.CanConvertFrom(typeof(string))))
				{
					writer.Write(property.Name);
					writer.Write(value is DefaultableInteger ? ((DefaultableInteger)value).Value.ToString(System.Globalization.CultureInfo.InvariantCulture) : converter.ConvertToInvariantString(value));
				}
			}
			writer.Write(string.Empty);
		}

		/// <summary>Sets the settings that WriteSettings wrote.</summary>
		private static void ReadSettings(System.IO.BinaryReader reader, object settings)
		{
			for (string name = reader.ReadString(); name.Length > 0; name = reader.ReadString())
			{
				System.Reflection.PropertyInfo property = settings.GetType().GetProperty(name);
				if (property.GetSetMethod() == null)
					ReadSettings(reader, property.GetValue(settings, null));
				else
					property.SetValue(settings, property.PropertyType == typeof(DefaultableInteger) ? DefaultableInteger.FromInteger(int.Parse(reader.ReadString(), System.Globalization.CultureInfo.InvariantCulture))
						: TypeDescriptor.GetConverter(property.PropertyType).ConvertFromInvariantString(reader.ReadString()), null);
			}
		}

		/// <summary>A restored form with the tab group and the place there its tab was saved in.</summary>
		private struct SavedPlace
		{
			public Form Form;
			public int Group;
			public int Index;
		}

		/// <summary>While LoadFromBinary raises RestoreTab: the saved group of the tab restored (-1: none).</summary>
		private int restoringGroup = -1;

		/// <summary>While LoadFromBinary runs: the groups made for the saved groups (the first one is the first group there is).</summary>
		private Dictionary<int, MdiTabGroup> restoredGroups;

		private ViewStyle viewStyle;

		/// <summary>The look of the tab strips.</summary>
		public ViewStyle ViewStyle
		{
			get { return this.viewStyle; }
			set { this.viewStyle = value; this.InvalidateStrips(); }
		}
		public DefaultableBoolean AllowNestedTabGroups { get; set; }

		private bool allowHorizontalTabGroups = true;

		public bool AllowHorizontalTabGroups
		{
			get { return this.allowHorizontalTabGroups; }
			set { this.allowHorizontalTabGroups = value; this.NotifyPropChange(TabbedMdiPropertyIds.AllowHorizontalTabGroups); }
		}

		private bool allowVerticalTabGroups = true;

		public bool AllowVerticalTabGroups
		{
			get { return this.allowVerticalTabGroups; }
			set { this.allowVerticalTabGroups = value; this.NotifyPropChange(TabbedMdiPropertyIds.AllowVerticalTabGroups); }
		}

		private bool showToolTips = true;

		public bool ShowToolTips
		{
			get { return this.showToolTips; }
			set { this.showToolTips = value; this.NotifyPropChange(TabbedMdiPropertyIds.ShowToolTips); }
		}

		private DefaultableBoolean useOsThemes;

		public DefaultableBoolean UseOsThemes
		{
			get { return this.useOsThemes; }
			set { this.useOsThemes = value; this.NotifyPropChange(TabbedMdiPropertyIds.UseOsThemes); }
		}

		private bool useMnemonics = true;

		public bool UseMnemonics
		{
			get { return this.useMnemonics; }
			set { this.useMnemonics = value; this.NotifyPropChange(TabbedMdiPropertyIds.UseMnemonics); }
		}

		private bool allowMaximize;

		public bool AllowMaximize
		{
			get { return this.allowMaximize; }
			set { this.allowMaximize = value; this.NotifyPropChange(TabbedMdiPropertyIds.AllowMaximize); }
		}

		private bool isActiveTabGroupMaximized;

		public bool IsActiveTabGroupMaximized
		{
			get { return this.isActiveTabGroupMaximized; }
			set { this.isActiveTabGroupMaximized = value; this.NotifyPropChange(TabbedMdiPropertyIds.IsActiveTabGroupMaximized); }
		}

		private AlphaBlendMode alphaBlendMode;

		public AlphaBlendMode AlphaBlendMode
		{
			get { return this.alphaBlendMode; }
			set { this.alphaBlendMode = value; this.NotifyPropChange(TabbedMdiPropertyIds.AlphaBlendMode); }
		}

		private MdiClientBorderStyle borderStyle;

		public MdiClientBorderStyle BorderStyle
		{
			get { return this.borderStyle; }
			set { this.borderStyle = value; this.NotifyPropChange(TabbedMdiPropertyIds.BorderStyle); }
		}

		private Orientation orientation;

		public Orientation Orientation
		{
			get { return this.orientation; }
			set { this.orientation = value; this.NotifyPropChange(TabbedMdiPropertyIds.Orientation); }
		}

		private UIElementBorderStyle splitterBorderStyle;

		public UIElementBorderStyle SplitterBorderStyle
		{
			get { return this.splitterBorderStyle; }
			set { this.splitterBorderStyle = value; this.NotifyPropChange(TabbedMdiPropertyIds.SplitterBorderStyle); }
		}

		private MaximizedMdiTabGroupDisplayStyle maximizedTabGroupDisplayStyle;

		public MaximizedMdiTabGroupDisplayStyle MaximizedTabGroupDisplayStyle
		{
			get { return this.maximizedTabGroupDisplayStyle; }
			set { this.maximizedTabGroupDisplayStyle = value; this.NotifyPropChange(TabbedMdiPropertyIds.MaximizedTabGroupDisplayStyle); }
		}

		private int maxTabGroups = 10;

		public int MaxTabGroups
		{
			get { return this.maxTabGroups; }
			set { this.maxTabGroups = value; this.NotifyPropChange(TabbedMdiPropertyIds.MaxTabGroups); }
		}

		private int splitterWidth = 4;

		public int SplitterWidth
		{
			get { return this.splitterWidth; }
			set { this.splitterWidth = value; this.NotifyPropChange(TabbedMdiPropertyIds.SplitterWidth); }
		}

		#region Tab model

		private MdiClient mdiClient;
		private readonly System.Collections.Generic.List<MdiTab> tabs = new System.Collections.Generic.List<MdiTab>();
		private MdiTab lastActivatedTab;
		private int updateCount;

		/// <summary>The tabs whose MDI child forms are hidden.</summary>
		public HiddenMdiTabsCollection HiddenTabs { get; } = new HiddenMdiTabsCollection();

		/// <summary>The tab of the active MDI child (none when no child is active).</summary>
		public MdiTab ActiveTab
		{
			get { return this.mdiParent != null ? this.TabFromForm(this.mdiParent.ActiveMdiChild) : null; }
		}

		/// <summary>Whether the active tab can move into a new group: its group holds another tab too, and there are fewer groups than MaxTabGroups.</summary>
		public bool CanCreateNewGroup
		{
			get
			{
				MdiTab tab = this.ActiveTab;
				return tab != null && tab.TabGroup != null && tab.TabGroup.Tabs.Count > 1 && this.Leaves().Count < this.MaxTabGroups;
			}
		}

		/// <summary>Whether BeginUpdate was called more often than EndUpdate.</summary>
		public bool IsUpdating
		{
			get { return this.updateCount > 0; }
		}

		public void BeginUpdate()
		{
			this.updateCount++;
		}

		public void EndUpdate()
		{
			if (this.updateCount > 0)
				this.updateCount--;
			this.LayoutTabs();
		}

		/// <summary>The tab of an MDI child form (none for a form the manager keeps no tab for).</summary>
		public MdiTab TabFromForm(Form form)
		{
			if (form == null)
				return null;
			foreach (MdiTab tab in this.tabs)
				if (tab.Form == form)
					return tab;
			return null;
		}

		/// <summary>Sets the manager's properties and its tab and tab group settings back to their defaults (the tabs stay).</summary>
		public void Reset()
		{
			this.AllowHorizontalTabGroups = true;
			this.AllowVerticalTabGroups = true;
			this.ShowToolTips = true;
			this.UseOsThemes = default(DefaultableBoolean);
			this.UseMnemonics = true;
			this.AllowMaximize = false;
			this.IsActiveTabGroupMaximized = false;
			this.AlphaBlendMode = default(AlphaBlendMode);
			this.BorderStyle = default(MdiClientBorderStyle);
			this.Orientation = default(Orientation);
			this.SplitterBorderStyle = default(UIElementBorderStyle);
			this.MaximizedTabGroupDisplayStyle = default(MaximizedMdiTabGroupDisplayStyle);
			this.MaxTabGroups = 10;
			this.SplitterWidth = 4;
			this.ViewStyle = default(ViewStyle);
			this.AllowNestedTabGroups = default(DefaultableBoolean);
			this.TabSettings.Reset();
			this.TabGroupSettings.Reset();
		}

		private void HookParent()
		{
			if (this.mdiParent == null)
				return;
			this.mdiParent.ControlAdded += this.OnParentControlAdded;
			this.mdiParent.MdiChildActivate += this.OnMdiChildActivate;
			foreach (Control control in this.mdiParent.Controls)
				if (control is MdiClient)
					this.HookClient((MdiClient)control);
		}

		private void UnhookParent()
		{
			if (this.mdiParent != null)
			{
				this.mdiParent.ControlAdded -= this.OnParentControlAdded;
				this.mdiParent.MdiChildActivate -= this.OnMdiChildActivate;
			}
			if (this.mdiClient != null)
			{
				this.mdiClient.ControlAdded -= this.OnClientControlAdded;
				this.mdiClient.ControlRemoved -= this.OnClientControlRemoved;
				this.mdiClient.Resize -= this.OnClientResize;
				this.mdiClient = null;
			}
			foreach (MdiTab tab in this.tabs.ToArray())
				this.UnhookForm(tab.Form);
			this.RemoveStrips();
		}

		private void HookClient(MdiClient client)
		{
			if (this.mdiClient == client)
				return;
			this.mdiClient = client;
			client.ControlAdded += this.OnClientControlAdded;
			client.ControlRemoved += this.OnClientControlRemoved;
			client.Resize += this.OnClientResize;
			foreach (Control control in client.Controls)
				if (control is Form)
					this.AddTab((Form)control);
		}

		private void UnhookForm(Form form)
		{
			form.VisibleChanged -= this.OnChildVisibleChanged;
			form.GotFocus -= this.OnChildGotFocus;
			form.TextChanged -= this.OnChildTextChanged;
			form.FormClosing -= this.OnChildFormClosing;
			form.FormClosed -= this.OnChildFormClosed;
		}

		private void OnParentControlAdded(object sender, ControlEventArgs e)
		{
			// The MDI client is added when the parent becomes an MDI container (possibly after MdiParent is set).
			if (e.Control is MdiClient)
				this.HookClient((MdiClient)e.Control);
		}

		private void OnClientControlAdded(object sender, ControlEventArgs e)
		{
			if (e.Control is Form)
				this.AddTab((Form)e.Control);
		}

		private void OnClientControlRemoved(object sender, ControlEventArgs e)
		{
			if (e.Control is Form)
				this.RemoveTab((Form)e.Control);
		}

		private void OnChildFormClosed(object sender, FormClosedEventArgs e)
		{
			this.RemoveTab((Form)sender);
		}

		private void OnChildFormClosing(object sender, FormClosingEventArgs e)
		{
			// A child closed on its own (not with its parent) closes its tab: TabClosing can cancel it.
			if (e.CloseReason == CloseReason.MdiFormClosing || e.Cancel)
				return;
			MdiTab tab = this.TabFromForm((Form)sender);
			if (tab == null || this.TabClosing == null)
				return;
			CancelableMdiTabEventArgs args = new CancelableMdiTabEventArgs(tab);
			this.TabClosing(this, args);
			if (args.Cancel)
				e.Cancel = true;
		}

		private void OnChildTextChanged(object sender, System.EventArgs e)
		{
			MdiTab tab = this.TabFromForm((Form)sender);
			if (tab != null)
				tab.TextResolved = tab.Form.Text;
			this.InvalidateStrips();
		}

		private void OnChildVisibleChanged(object sender, System.EventArgs e)
		{
			Form form = (Form)sender;
			MdiTab tab = this.TabFromForm(form);
			if (tab == null || form.IsDisposed || form.Disposing)
				return;
			if (form.Visible && tab.TabGroup == null)
			{
				this.DisplayTab(tab);
				// Mono puts the form first among the client's children before its window is mapped, which leaves the window behind the
				// others: it is raised once shown.
				form.BeginInvoke((System.Action)(() =>
				{
					if (form.Visible && form == this.mdiParent.ActiveMdiChild)
					{
						form.SendToBack();
						form.BringToFront();
					}
				}));
			}
			else if (!form.Visible && tab.TabGroup != null)
				this.HideTab(tab);
		}

		/// <summary>A child given the focus (Focus()) becomes the active one, its tab brought forward: Mono activates no MDI child on Focus() or Show().</summary>
		private void OnChildGotFocus(object sender, System.EventArgs e)
		{
			MdiTab tab = this.TabFromForm((Form)sender);
			if (tab != null && tab.TabGroup != null && this.mdiParent.ActiveMdiChild != tab.Form)
				this.ActivateTab(tab);
		}

		private void OnMdiChildActivate(object sender, System.EventArgs e)
		{
			MdiTab tab = this.ActiveTab;
			// The active form's tab is its group's selected tab, scrolled into view; the strips draw the active tab bold.
			if (tab != null && tab.TabGroup != null)
			{
				tab.TabGroup.SelectedTab = tab;
				MdiTabGroupStrip strip;
				if (this.strips.TryGetValue(tab.TabGroup, out strip))
					strip.EnsureVisible(tab);
			}
			// A maximized group follows the active one.
			if (this.GroupToMaximize != this.maximizedGroup)
				this.LayoutTabs();
			this.InvalidateStrips();
			if (tab == null || tab == this.lastActivatedTab)
				return;
			this.lastActivatedTab = tab;
			// A tab click raised TabSelecting before activating the form (SelectTab); another activation raises it now.
			CancelableMdiTabEventArgs selecting = new CancelableMdiTabEventArgs(tab);
			if (tab != this.selectingTab && this.TabSelecting != null)
				this.TabSelecting(this, selecting);
			if (!selecting.Cancel && this.TabSelected != null)
				this.TabSelected(this, new MdiTabEventArgs(tab));
			if (this.TabActivated != null)
				this.TabActivated(this, new MdiTabEventArgs(tab));
		}

		private void AddTab(Form form)
		{
			if (this.TabFromForm(form) != null)
				return;
			MdiTab tab = new MdiTab { Form = form, TextResolved = form.Text, Manager = this };
			this.tabs.Add(tab);
			this.HookSettings(tab.Settings);
			form.VisibleChanged += this.OnChildVisibleChanged;
			form.GotFocus += this.OnChildGotFocus;
			form.TextChanged += this.OnChildTextChanged;
			form.FormClosing += this.OnChildFormClosing;
			form.FormClosed += this.OnChildFormClosed;
			if (this.InitializeTab != null)
				this.InitializeTab(this, new MdiTabEventArgs(tab));
			// A form not shown yet waits among the hidden tabs until it is.
			this.HiddenTabs.Add(tab);
			if (form.Visible)
				this.DisplayTab(tab);
			this.NotifyPropChange(TabbedMdiPropertyIds.Tabs);
		}

		private void RemoveTab(Form form)
		{
			MdiTab tab = this.TabFromForm(form);
			if (tab == null)
				return;
			this.UnhookForm(form);
			this.tabs.Remove(tab);
			this.borderStyles.Remove(form);
			bool wasActive = this.lastActivatedTab == tab;
			if (wasActive)
				this.lastActivatedTab = null;
			MdiTab next = null;
			if (tab.TabGroup != null)
				next = this.LeaveGroup(tab);
			else
				this.HiddenTabs.Remove(tab);
			if (this.TabClosed != null && !this.IsParentGoing())
				this.TabClosed(this, new MdiTabEventArgs(tab));
			this.NotifyPropChange(TabbedMdiPropertyIds.Tabs);
			if (wasActive && !this.IsParentGoing())
				this.ActivateTab(next);
		}

		/// <summary>Takes the tab out of its group (a group left empty goes); the group selects the tab next to it, which is returned.</summary>
		private MdiTab LeaveGroup(MdiTab tab)
		{
			MdiTabGroup group = tab.TabGroup;
			int index = tab.Index;
			group.Tabs.Remove(tab);
			tab.TabGroup = null;
			MdiTab next = group.Tabs.Count > 0 ? group.Tabs[System.Math.Min(index, group.Tabs.Count - 1)] : null;
			if (group.SelectedTab == tab)
				group.SelectedTab = next;
			this.RemoveGroupIfEmpty(group);
			return next;
		}

		/// <summary>Activates the tab's form (the tab of a closed or hidden active form that takes its place).</summary>
		private void ActivateTab(MdiTab tab)
		{
			if (tab == null || !tab.Form.Visible)
				return;
			tab.Form.Activate();
			// Mono raises no MdiChildActivate for a child it already made the active one.
			if (this.lastActivatedTab != tab)
				this.OnMdiChildActivate(this, System.EventArgs.Empty);
		}

		private bool IsParentGoing()
		{
			return this.mdiParent == null || this.mdiParent.IsDisposed || this.mdiParent.Disposing;
		}

		/// <summary>Puts a shown form's tab into its saved group while it is restored, else into the group of the last active tab (else the first group; a first group is made when there is none).</summary>
		private void DisplayTab(MdiTab tab)
		{
			if (this.TabDisplaying != null)
				this.TabDisplaying(this, new MdiTabEventArgs(tab));
			MdiTabGroup group = this.lastActivatedTab != null && this.lastActivatedTab != tab ? this.lastActivatedTab.TabGroup : null;
			if (this.restoringGroup >= 0 && !this.restoredGroups.TryGetValue(this.restoringGroup, out group))
				this.restoredGroups[this.restoringGroup] = group = this.restoredGroups.Count == 0 && this.FirstGroup != null ? this.FirstGroup : this.CreateGroup(this.TabGroups.Count);
			if (group == null)
				group = this.FirstGroup ?? this.CreateGroup(0);
			this.HiddenTabs.Remove(tab);
			group.Tabs.Add(tab);
			tab.TabGroup = group;
			group.SelectedTab = tab;
			if (this.TabDisplayed != null)
				this.TabDisplayed(this, new MdiTabEventArgs(tab));
			this.NotifyPropChange(TabbedMdiPropertyIds.Tabs);
		}

		private void HideTab(MdiTab tab)
		{
			MdiTab next = this.LeaveGroup(tab);
			this.HiddenTabs.Add(tab);
			this.NotifyPropChange(TabbedMdiPropertyIds.Tabs);
			if (this.lastActivatedTab == tab)
				this.ActivateTab(next);
		}

		private MdiTabGroup CreateGroup(int index, MdiTabGroup parent = null)
		{
			MdiTabGroup group = new MdiTabGroup { Parent = parent };
			this.HookSettings(group.TabSettings);
			group.Settings.SubObjectPropChanged += this.OnSettingsChanged;
			group.Settings.TabAreaAppearance.Changed += this.OnAppearanceChanged;
			this.Siblings(group).Insert(index, group);
			if (this.InitializeTabGroup != null)
				this.InitializeTabGroup(this, new MdiTabGroupEventArgs(group));
			this.NotifyPropChange(TabbedMdiPropertyIds.TabGroups);
			return group;
		}

		/// <summary>Removes a group left empty. A group then holding one group gives way to it (the groups nested in that one, laid out the way of the groups around, take its place); a single top group holding groups gives way to them, turning the orientation.</summary>
		private void RemoveGroupIfEmpty(MdiTabGroup group)
		{
			if (group.Tabs.Count > 0 || !this.Siblings(group).Remove(group))
				return;
			MdiTabGroup parent = group.Parent, last = parent != null && parent.TabGroups.Count == 1 ? parent.TabGroups[0] : null;
			if (last != null)
			{
				this.Unnest(parent);
				if (last.TabGroups.Count > 0)
					this.Unnest(last);
			}
			else if (parent == null && this.TabGroups.Count == 1 && this.TabGroups[0].TabGroups.Count > 0)
			{
				this.Unnest(this.TabGroups[0]);
				this.Orientation = this.Orientation == Orientation.Vertical ? Orientation.Horizontal : Orientation.Vertical;
			}
			this.NotifyPropChange(TabbedMdiPropertyIds.TabGroups);
		}

		/// <summary>Puts the groups nested in the group in its place (a single one at its extent).</summary>
		private void Unnest(MdiTabGroup group)
		{
			MdiTabGroupsCollection siblings = this.Siblings(group);
			int index = group.Index;
			siblings.Remove(group);
			if (group.TabGroups.Count == 1)
				group.TabGroups[0].Extent = group.Extent;
			foreach (MdiTabGroup nested in new List<MdiTabGroup>(group.TabGroups))
			{
				group.TabGroups.Remove(nested);
				nested.Parent = group.Parent;
				siblings.Insert(index++, nested);
			}
		}

		/// <summary>Puts a new group holding the group in its place, so that a group made beside it lies across the way of the groups around.</summary>
		private void Nest(MdiTabGroup group)
		{
			MdiTabGroupsCollection siblings = this.Siblings(group);
			MdiTabGroup holder = new MdiTabGroup { Parent = group.Parent, Extent = group.Extent };
			siblings.Insert(group.Index, holder);
			siblings.Remove(group);
			group.Parent = holder;
			group.Extent = 0;
			holder.TabGroups.Insert(0, group);
		}

		/// <summary>The groups the group lies among (the top groups, or those nested with it).</summary>
		private MdiTabGroupsCollection Siblings(MdiTabGroup group)
		{
			return group.Parent != null ? group.Parent.TabGroups : this.TabGroups;
		}

		/// <summary>How the groups nested in the parent lie: the top ones (no parent) per Orientation, nested ones across the way of the groups around their parent.</summary>
		private Orientation OrientationIn(MdiTabGroup parent)
		{
			return parent == null ? this.Orientation : this.OrientationIn(parent.Parent) == Orientation.Vertical ? Orientation.Horizontal : Orientation.Vertical;
		}

		/// <summary>The groups holding tabs, in order (nested groups in the place of the group they are nested in).</summary>
		private List<MdiTabGroup> Leaves(MdiTabGroupsCollection groups = null)
		{
			List<MdiTabGroup> leaves = new List<MdiTabGroup>();
			foreach (MdiTabGroup group in groups ?? this.TabGroups)
				if (group.TabGroups.Count > 0)
					leaves.AddRange(this.Leaves(group.TabGroups));
				else
					leaves.Add(group);
			return leaves;
		}

		/// <summary>The first group holding tabs (none while there is no group).</summary>
		private MdiTabGroup FirstGroup
		{
			get
			{
				List<MdiTabGroup> leaves = this.Leaves();
				return leaves.Count > 0 ? leaves[0] : null;
			}
		}

		/// <summary>Moves the tab to the index of the target group (its own group: to another place there); the target selects it when it is the active tab.</summary>
		private void MoveTab(MdiTab tab, MdiTabGroup target, int index = int.MaxValue)
		{
			if (target == tab.TabGroup)
				target.Tabs.Remove(tab);
			else
				this.LeaveGroup(tab);
			target.Tabs.Insert(System.Math.Min(index, target.Tabs.Count), tab);
			tab.TabGroup = target;
			if (target.SelectedTab == null || this.mdiParent != null && tab.Form == this.mdiParent.ActiveMdiChild)
				target.SelectedTab = tab;
			if (this.TabMoved != null)
				this.TabMoved(this, new MdiTabEventArgs(tab));
			this.NotifyPropChange(TabbedMdiPropertyIds.Tabs);
		}

		/// <summary>MdiTab.MoveToNewGroup: TabMoving (for a new group its TabGroup is none) can cancel; the group is made at First, Last, or before/after the tab's group among the groups it lies among (nested: the tab's group is nested first, the new group across the way of the groups around).</summary>
		internal MdiTabGroup MoveTabToNewGroup(MdiTab tab, MdiTabGroupPosition position, bool nested = false)
		{
			if (tab.TabGroup == null || this.Leaves().Count >= this.MaxTabGroups)
				return null;
			MdiTabMovingEventArgs moving = new MdiTabMovingEventArgs(tab, null);
			if (this.TabMoving != null)
				this.TabMoving(this, moving);
			if (moving.Cancel)
				return null;
			if (nested)
				this.Nest(tab.TabGroup);
			int index;
			switch (position)
			{
				case MdiTabGroupPosition.First: index = 0; break;
				case MdiTabGroupPosition.Previous: index = tab.TabGroup.Index; break;
				case MdiTabGroupPosition.Next: index = tab.TabGroup.Index + 1; break;
				default: index = this.Siblings(tab.TabGroup).Count; break;
			}
			MdiTabGroup group = this.CreateGroup(index, tab.TabGroup.Parent);
			this.MoveTab(tab, group);
			return group;
		}

		/// <summary>MdiTab.MoveToGroup: moves the tab into the first/last group or the one before/after its own (among the groups holding tabs); TabMoving can cancel.</summary>
		internal void MoveTabToGroup(MdiTab tab, MdiTabGroupPosition position)
		{
			if (tab.TabGroup == null)
				return;
			List<MdiTabGroup> groups = this.Leaves();
			int index;
			switch (position)
			{
				case MdiTabGroupPosition.First: index = 0; break;
				case MdiTabGroupPosition.Last: index = groups.Count - 1; break;
				case MdiTabGroupPosition.Next: index = groups.IndexOf(tab.TabGroup) + 1; break;
				default: index = groups.IndexOf(tab.TabGroup) - 1; break;
			}
			if (index < 0 || index >= groups.Count || groups[index] == tab.TabGroup)
				return;
			MdiTabGroup target = groups[index];
			MdiTabMovingEventArgs moving = new MdiTabMovingEventArgs(tab, target);
			if (this.TabMoving != null)
				this.TabMoving(this, moving);
			if (!moving.Cancel)
				this.MoveTab(tab, target);
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing)
				this.UnhookParent();
			base.Dispose(disposing);
		}

		#endregion // Tab model

		#region Tab strips

		private readonly Dictionary<MdiTabGroup, MdiTabGroupStrip> strips = new Dictionary<MdiTabGroup, MdiTabGroupStrip>();
		private readonly List<MdiTabGroupSplitter> splitters = new List<MdiTabGroupSplitter>();
		/// <summary>Strips of groups that went, hidden for the next new group (a strip disposed under the pointer leaves Mono a dead window).</summary>
		private readonly List<MdiTabGroupStrip> spareStrips = new List<MdiTabGroupStrip>();
		/// <summary>The forms shown borderless under a tab strip, with the border style and bounds they had.</summary>
		private readonly Dictionary<Form, KeyValuePair<FormBorderStyle, Rectangle>> borderStyles = new Dictionary<Form, KeyValuePair<FormBorderStyle, Rectangle>>();
		private bool layingOut;

		private void HookSettings(MdiTabSettings settings)
		{
			settings.SubObjectPropChanged += this.OnSettingsChanged;
			foreach (Appearance appearance in new[] { settings.TabAppearance, settings.ActiveTabAppearance, settings.SelectedTabAppearance, settings.HotTrackTabAppearance })
				appearance.Changed += this.OnAppearanceChanged;
		}

		private void OnSettingsChanged(Infragistics.Shared.PropChangeInfo propChange)
		{
			this.LayoutTabs();
		}

		private void OnAppearanceChanged(object sender, System.EventArgs e)
		{
			this.InvalidateStrips();
		}

		private void OnClientResize(object sender, System.EventArgs e)
		{
			this.LayoutTabs();
		}

		private void InvalidateStrips()
		{
			foreach (MdiTabGroupStrip strip in this.strips.Values)
				strip.Invalidate();
		}

		private void RemoveStrips()
		{
			List<Control> controls = new List<Control>(this.strips.Values);
			controls.AddRange(this.spareStrips);
			controls.AddRange(this.splitters);
			foreach (Control control in controls)
			{
				if (control.Parent != null)
					control.Parent.Controls.Remove(control);
				control.Dispose();
			}
			this.strips.Clear();
			this.spareStrips.Clear();
			this.splitters.Clear();
		}

		/// <summary>
		/// Lays the groups out over the MDI client, one under another (Orientation Horizontal) or side by side (Vertical), each as
		/// long as its extent with a splitter between (LayoutGroups): the group's tab strip on the parent form over the client's edge
		/// of the group, its forms borderless in the rest, the selected tab's form in front of the others.
		/// </summary>
		internal void LayoutTabs()
		{
			if (this.mdiParent == null || this.mdiClient == null || this.IsUpdating || this.layingOut || this.mdiParent.IsDisposed || this.mdiParent.Disposing)
				return;
			this.layingOut = true;
			try
			{
				this.maximizedGroup = this.GroupToMaximize;
				if (!this.Enabled)
				{
					this.RemoveStrips();
					foreach (KeyValuePair<Form, KeyValuePair<FormBorderStyle, Rectangle>> pair in this.borderStyles)
						if (!pair.Key.IsDisposed)
						{
							pair.Key.FormBorderStyle = pair.Value.Key;
							pair.Key.Bounds = pair.Value.Value;
						}
					this.borderStyles.Clear();
					return;
				}
				List<MdiTabGroup> groups = this.Leaves();
				foreach (MdiTabGroup group in new List<MdiTabGroup>(this.strips.Keys))
					if (!groups.Contains(group))
					{
						this.strips[group].Visible = false;
						this.spareStrips.Add(this.strips[group]);
						this.strips.Remove(group);
					}
				Rectangle client = this.mdiClient.ClientRectangle;
				int used = 0;
				if (groups.Count > 0 && client.Width > 0 && client.Height > 0)
				{
					int border = (this.mdiClient.Width - client.Width) / 2;
					this.LayoutGroups(this.TabGroups, null, client, new Point(this.mdiClient.Left + border, this.mdiClient.Top + border), ref used);
				}
				for (int i = used; i < this.splitters.Count; i++)
					this.splitters[i].Visible = false;
			}
			finally
			{
				this.layingOut = false;
			}
		}

		/// <summary>The group the last layout maximized (none).</summary>
		private MdiTabGroup maximizedGroup;

		/// <summary>The group to fill the MDI area: the active tab's group, while AllowMaximize and IsActiveTabGroupMaximized are on and there are other groups.</summary>
		private MdiTabGroup GroupToMaximize
		{
			get
			{
				MdiTab tab = this.ActiveTab ?? this.lastActivatedTab;
				return this.Enabled && this.AllowMaximize && this.IsActiveTabGroupMaximized && tab != null && tab.TabGroup != null && this.Leaves().Count > 1 ? tab.TabGroup : null;
			}
		}

		/// <summary>
		/// Lays the groups out in the area of the MDI client (the strips and splitters offset by the origin, on the parent form),
		/// one under another or side by side (OrientationIn the parent), each as long as its extent with a splitter between; a
		/// group holding groups lays them out in its part. While a group is maximized there are no splitters, and the group on its
		/// way takes all the length but what the others take: shrunk to their tab strips (Compressed, the default), or none (Normal).
		/// </summary>
		private void LayoutGroups(MdiTabGroupsCollection groups, MdiTabGroup parent, Rectangle area, Point origin, ref int used)
		{
			bool sideBySide = this.OrientationIn(parent) == Orientation.Vertical;
			int count = groups.Count, length = sideBySide ? area.Width : area.Height, on = -1;
			int splitterWidth = this.maximizedGroup != null ? 0 : System.Math.Max(0, this.SplitterWidth);
			for (MdiTabGroup group = this.maximizedGroup; group != null; group = group.Parent)
				if (group.Parent == parent)
					on = group.Index;
			int[] extents = on < 0 ? this.FitExtents(groups, length - splitterWidth * (count - 1)) : new int[count];
			if (on >= 0)
			{
				extents[on] = length;
				for (int i = 0; i < count; i++)
					if (i != on)
						extents[on] -= extents[i] = this.MaximizedTabGroupDisplayStyle == MaximizedMdiTabGroupDisplayStyle.Normal ? 0 : this.CompressedExtent(groups[i], sideBySide);
				extents[on] = System.Math.Max(0, extents[on]);
			}
			int position = 0;
			for (int i = 0; i < count; i++)
			{
				MdiTabGroup group = groups[i];
				Rectangle bounds = sideBySide ? new Rectangle(area.X + position, area.Y, extents[i], area.Height) : new Rectangle(area.X, area.Y + position, area.Width, extents[i]);
				if (group.TabGroups.Count > 0)
					this.LayoutGroups(group.TabGroups, group, bounds, origin, ref used);
				else
					this.LayoutGroup(group, bounds, origin);
				if (i < count - 1 && this.maximizedGroup == null)
				{
					if (this.splitters.Count <= used)
					{
						this.splitters.Add(new MdiTabGroupSplitter(this));
						this.mdiParent.Controls.Add(this.splitters[used]);
					}
					MdiTabGroupSplitter splitter = this.splitters[used++];
					splitter.Group = group;
					splitter.Upright = sideBySide;
					Rectangle splitterBounds = sideBySide ? new Rectangle(bounds.Right, area.Y, splitterWidth, area.Height) : new Rectangle(area.X, bounds.Bottom, area.Width, splitterWidth);
					splitterBounds.Offset(origin);
					splitter.Bounds = splitterBounds;
					splitter.Visible = splitterWidth > 0;
					this.RaiseOverClient(splitter);
				}
				position += extents[i] + splitterWidth;
			}
		}

		/// <summary>Lays out a group holding tabs: its tab strip over the client's edge of its bounds (none where they are empty), its forms borderless in the rest, the selected tab's form in front of the others.</summary>
		private void LayoutGroup(MdiTabGroup group, Rectangle bounds, Point origin)
		{
			bool added = !this.strips.ContainsKey(group);
			MdiTabGroupStrip strip = this.StripOf(group);
			int height = System.Math.Min(strip.PreferredHeight, bounds.Height);
			Rectangle stripBounds = new Rectangle(bounds.X, strip.AtBottom ? bounds.Bottom - height : bounds.Y, bounds.Width, height);
			Rectangle content = new Rectangle(bounds.X, strip.AtBottom ? bounds.Y : bounds.Y + height, bounds.Width, bounds.Height - height);
			// Forms without room go to the client's corner under the strips (Mono keeps a form 2 pixels big, which past the client's edge would scroll it).
			if (content.Width <= 0 || content.Height <= 0)
				content = Rectangle.Empty;
			stripBounds.Offset(origin);
			strip.Bounds = stripBounds;
			strip.Visible = bounds.Width > 0 && bounds.Height > 0;
			this.RaiseOverClient(strip);
			strip.Invalidate();
			foreach (MdiTab tab in group.Tabs)
			{
				Form form = tab.Form;
				if (!this.borderStyles.ContainsKey(form))
					this.borderStyles[form] = new KeyValuePair<FormBorderStyle, Rectangle>(form.FormBorderStyle, form.Bounds);
				if (form.WindowState != FormWindowState.Normal)
					form.WindowState = FormWindowState.Normal;
				if (form.FormBorderStyle != FormBorderStyle.None)
					form.FormBorderStyle = FormBorderStyle.None;
				form.Bounds = content;
			}
			if (group.SelectedTab == null || group.SelectedTab.TabGroup != group)
				group.SelectedTab = group.Tabs.Count > 0 ? group.Tabs[0] : null;
			this.BringForward(group);
			if (added || this.maximizedGroup != null)
				strip.EnsureVisible(group.SelectedTab);
		}

		/// <summary>The group's tab strip (for a group that has none yet, a spare one, else a new one on the parent form).</summary>
		private MdiTabGroupStrip StripOf(MdiTabGroup group)
		{
			MdiTabGroupStrip strip;
			if (this.strips.TryGetValue(group, out strip))
				return strip;
			if (this.spareStrips.Count > 0)
			{
				strip = this.spareStrips[this.spareStrips.Count - 1];
				this.spareStrips.Remove(strip);
				strip.Group = group;
			}
			else
			{
				strip = new MdiTabGroupStrip(this, group);
				this.mdiParent.Controls.Add(strip);
			}
			return this.strips[group] = strip;
		}

		/// <summary>What a group takes beside a maximized group in Compressed style: its tab strip's height (one under another) or the width that shows its selected tab (side by side); a group holding groups, the most one of them takes.</summary>
		private int CompressedExtent(MdiTabGroup group, bool sideBySide)
		{
			int extent = 0;
			foreach (MdiTabGroup nested in group.TabGroups)
				extent = System.Math.Max(extent, this.CompressedExtent(nested, sideBySide));
			if (group.TabGroups.Count == 0)
				extent = sideBySide ? this.StripOf(group).CompressedWidth : this.StripOf(group).PreferredHeight;
			return extent;
		}

		/// <summary>Puts the strip or splitter in front of the MDI client it lies over, but not in front of what the parent shows over the client (a flown-out dock pane).</summary>
		private void RaiseOverClient(Control control)
		{
			int client = this.mdiParent.Controls.GetChildIndex(this.mdiClient);
			if (this.mdiParent.Controls.GetChildIndex(control) > client)
				this.mdiParent.Controls.SetChildIndex(control, client);
		}

		/// <summary>Shares the length among the groups: equal shares while a group has none yet, else their extents scaled; the shares become their extents unless a group is maximized.</summary>
		private int[] FitExtents(MdiTabGroupsCollection groups, int length)
		{
			int sum = 0;
			bool unset = false;
			foreach (MdiTabGroup group in groups)
			{
				unset |= group.Extent <= 0;
				sum += group.Extent;
			}
			int[] extents = new int[groups.Count];
			int left = length;
			for (int i = 0; i < groups.Count; i++)
			{
				MdiTabGroup group = groups[i];
				int extent = i == groups.Count - 1 ? left : unset ? length / groups.Count : (int)((long)group.Extent * length / sum);
				left -= extents[i] = System.Math.Max(0, extent);
				if (this.maximizedGroup == null)
					group.Extent = extents[i];
			}
			return extents;
		}

		/// <summary>
		/// Puts the group's selected form in front of the group's other forms. Mono takes the first MDI child as the active one, so
		/// a form goes only as far forward as the group's first form; where that is the active form, the selected one is activated.
		/// </summary>
		private void BringForward(MdiTabGroup group)
		{
			MdiTab selected = group.SelectedTab;
			if (selected == null || !selected.Form.Visible)
				return;
			Control.ControlCollection controls = this.mdiClient.Controls;
			int index = controls.GetChildIndex(selected.Form, false), top = index;
			foreach (MdiTab tab in group.Tabs)
			{
				int at = controls.GetChildIndex(tab.Form, false);
				if (at >= 0 && at < top)
					top = at;
			}
			if (top == index)
				return;
			if (top == 0)
				this.ActivateTab(selected);
			else
				controls.SetChildIndex(selected.Form, top);
		}

		/// <summary>A setting of the tab: its own, else its group's tab settings', else the manager's.</summary>
		internal T ResolveTabSetting<T>(MdiTab tab, System.Func<MdiTabSettings, T> setting)
		{
			return MdiTabGroupStrip.Pick(setting(tab.Settings), tab.TabGroup != null ? setting(tab.TabGroup.TabSettings) : default(T), setting(this.TabSettings));
		}

		/// <summary>The tab whose click raised TabSelecting, while its form is being activated.</summary>
		private MdiTab selectingTab;

		/// <summary>A tab click: raises TabSelecting for another tab than the active one and, unless it is cancelled, activates the tab's form.</summary>
		internal void SelectTab(MdiTab tab)
		{
			if (tab.Form == this.mdiParent.ActiveMdiChild && this.lastActivatedTab == tab)
				return;
			if (tab != this.lastActivatedTab)
			{
				CancelableMdiTabEventArgs selecting = new CancelableMdiTabEventArgs(tab);
				if (this.TabSelecting != null)
					this.TabSelecting(this, selecting);
				if (selecting.Cancel)
					return;
			}
			this.selectingTab = tab;
			this.ActivateTab(tab);
			this.selectingTab = null;
		}

		/// <summary>Whether the tab can be closed (its AllowClose is not False and its TabCloseAction not None).</summary>
		internal bool CanClose(MdiTab tab)
		{
			return tab != null && this.ResolveTabSetting(tab, s => s.AllowClose) != DefaultableBoolean.False && this.ResolveTabSetting(tab, s => s.TabCloseAction) != MdiTabCloseAction.None;
		}

		/// <summary>The close button: closes the tab's form (TabClosing can cancel), or hides it where TabCloseAction is Hide.</summary>
		internal void CloseTab(MdiTab tab)
		{
			if (tab == null || this.ResolveTabSetting(tab, s => s.AllowClose) == DefaultableBoolean.False)
				return;
			MdiTabCloseAction action = this.ResolveTabSetting(tab, s => s.TabCloseAction);
			if (action == MdiTabCloseAction.None)
				return;
			if (action != MdiTabCloseAction.Hide)
			{
				tab.Form.Close();
				return;
			}
			CancelableMdiTabEventArgs closing = new CancelableMdiTabEventArgs(tab);
			if (this.TabClosing != null)
				this.TabClosing(this, closing);
			if (closing.Cancel)
				return;
			tab.Form.Hide();
			if (this.TabClosed != null)
				this.TabClosed(this, new MdiTabEventArgs(tab));
		}

		/// <summary>The tab's context menu: Close, Maximize (where AllowMaximize is on and there are other groups: ticked while the active group is maximized, it activates the tab and turns that over), and the new-group and move items that apply; InitializeContextMenu can add items or cancel it.</summary>
		internal void ShowContextMenu(MdiTab tab, Control control, Point point)
		{
			ContextMenu menu = new ContextMenu();
			if (this.CanClose(tab))
				menu.MenuItems.Add("&Close", (sender, e) => this.CloseTab(tab));
			if (this.AllowMaximize && this.Leaves().Count > 1)
				menu.MenuItems.Add(new MenuItem("Ma&ximize", (sender, e) => { this.ActivateTab(tab); this.IsActiveTabGroupMaximized = !this.IsActiveTabGroupMaximized; }) { Checked = this.IsActiveTabGroupMaximized });
			this.AddGroupItems(menu, tab, true);
			MdiTabContextMenuEventArgs args = new MdiTabContextMenuEventArgs(tab, menu);
			if (this.InitializeContextMenu != null)
				this.InitializeContextMenu(this, args);
			if (!args.Cancel && menu.MenuItems.Count > 0)
				menu.Show(control, point);
		}

		/// <summary>New Horizontal/Vertical Tab Group where the tab's group has another tab and another group may be made (once there are two, in the way the tab's group lies among its groups, or either way where AllowNestedTabGroups is True), and the move items.</summary>
		private void AddGroupItems(ContextMenu menu, MdiTab tab, bool moves)
		{
			MdiTabGroup group = tab.TabGroup;
			List<MenuItem> items = new List<MenuItem>();
			List<MdiTabGroup> groups = this.Leaves();
			bool more = group.Tabs.Count > 1 && groups.Count < this.MaxTabGroups, either = groups.Count == 1 || this.AllowNestedTabGroups == DefaultableBoolean.True;
			Orientation along = this.OrientationIn(group.Parent);
			if (more && this.AllowHorizontalTabGroups && (either || along == Orientation.Horizontal))
				items.Add(new MenuItem("New Hori&zontal Tab Group", (sender, e) => this.NewGroup(tab, Orientation.Horizontal)));
			if (more && this.AllowVerticalTabGroups && (either || along == Orientation.Vertical))
				items.Add(new MenuItem("New &Vertical Tab Group", (sender, e) => this.NewGroup(tab, Orientation.Vertical)));
			if (moves && groups.IndexOf(group) > 0)
				items.Add(new MenuItem("Move to P&revious Tab Group", (sender, e) => tab.MoveToGroup(MdiTabGroupPosition.Previous)));
			if (moves && groups.IndexOf(group) < groups.Count - 1)
				items.Add(new MenuItem("Move to &Next Tab Group", (sender, e) => tab.MoveToGroup(MdiTabGroupPosition.Next)));
			if (items.Count > 0 && menu.MenuItems.Count > 0)
				menu.MenuItems.Add("-");
			menu.MenuItems.AddRange(items.ToArray());
		}

		/// <summary>Moves the tab into a new group after its own, the way given: the first two groups take that orientation; across the way the tab's group lies, the group is nested.</summary>
		private void NewGroup(MdiTab tab, Orientation orientation)
		{
			if (this.TabGroups.Count == 1)
				this.Orientation = orientation;
			this.MoveTabToNewGroup(tab, MdiTabGroupPosition.Next, this.OrientationIn(tab.TabGroup.Parent) != orientation);
		}

		/// <summary>A tab drag starts: TabDragging can cancel it.</summary>
		internal bool StartDrag(MdiTab tab)
		{
			CancelableMdiTabEventArgs args = new CancelableMdiTabEventArgs(tab);
			if (this.TabDragging != null)
				this.TabDragging(this, args);
			return !args.Cancel;
		}

		private MdiTabGroupStrip StripAt(Point screenPoint)
		{
			foreach (MdiTabGroupStrip strip in this.strips.Values)
				if (strip.RectangleToScreen(strip.ClientRectangle).Contains(screenPoint))
					return strip;
			return null;
		}

		private bool DragsAcrossGroups(MdiTab tab)
		{
			MdiTabDragStyle style = this.ResolveTabSetting(tab, s => s.AllowDrag);
			return style == MdiTabDragStyle.Default || style == MdiTabDragStyle.WithinAndAcrossTabGroups;
		}

		/// <summary>Whether the dragged tab can drop at the point: on its own strip, another group's strip that allows drops (TabDragOver has the last word), or the MDI area (for a new group).</summary>
		internal bool CanDrop(MdiTab tab, Point screenPoint)
		{
			MdiTabGroupStrip strip = this.StripAt(screenPoint);
			if (strip == null)
				return this.DragsAcrossGroups(tab) && this.mdiClient.RectangleToScreen(this.mdiClient.ClientRectangle).Contains(screenPoint);
			if (strip.Group != tab.TabGroup && (!this.DragsAcrossGroups(tab) || MdiTabGroupStrip.Pick(strip.Group.Settings.AllowDrop, this.TabGroupSettings.AllowDrop) == DefaultableBoolean.False))
				return false;
			MdiTabDragOverEventArgs args = new MdiTabDragOverEventArgs(tab);
			if (this.TabDragOver != null)
				this.TabDragOver(this, args);
			return args.DragOverAllowed;
		}

		/// <summary>A tab dropped on a strip moves to the place there (TabMoving can cancel; then TabMoved and TabDropped); dropped on the MDI area it offers the new groups.</summary>
		internal void DropTab(MdiTab tab, Point screenPoint)
		{
			if (tab.TabGroup == null || !this.CanDrop(tab, screenPoint))
				return;
			MdiTabGroupStrip strip = this.StripAt(screenPoint);
			if (strip == null)
			{
				ContextMenu menu = new ContextMenu();
				this.AddGroupItems(menu, tab, false);
				if (menu.MenuItems.Count == 0)
					return;
				menu.MenuItems.Add("-");
				menu.MenuItems.Add("Cancel");
				menu.Show(this.mdiParent, this.mdiParent.PointToClient(screenPoint));
				return;
			}
			MdiTabGroup target = strip.Group;
			int index = strip.InsertIndexAt(strip.PointToClient(screenPoint));
			if (target == tab.TabGroup)
			{
				if (index == tab.Index || index == tab.Index + 1)
					return;
				if (index > tab.Index)
					index--;
			}
			MdiTabMovingEventArgs moving = new MdiTabMovingEventArgs(tab, target);
			if (this.TabMoving != null)
				this.TabMoving(this, moving);
			if (moving.Cancel)
				return;
			this.MoveTab(tab, target, index);
			if (this.TabDropped != null)
				this.TabDropped(this, new MdiTabDroppedEventArgs(tab));
		}

		internal bool RaiseScrolling(MdiTabGroup group)
		{
			MdiTabGroupScrollingEventArgs args = new MdiTabGroupScrollingEventArgs(group);
			if (this.TabGroupScrolling != null)
				this.TabGroupScrolling(this, args);
			return !args.Cancel;
		}

		internal void RaiseScrolled(MdiTabGroup group)
		{
			if (this.TabGroupScrolled != null)
				this.TabGroupScrolled(this, new MdiTabGroupScrolledEventArgs(group));
		}

		internal bool RaiseSplitterDragging(MdiTabGroup group)
		{
			MdiSplitterDraggingEventArgs args = new MdiSplitterDraggingEventArgs(group);
			if (this.SplitterDragging != null)
				this.SplitterDragging(this, args);
			return !args.Cancel;
		}

		/// <summary>A splitter let go after moving: the group before it and the next one get the new extents (each at least 24 pixels) unless TabGroupResizing cancels; then TabGroupResized and SplitterDragged.</summary>
		internal void ResizeGroups(MdiTabGroup group, int moved)
		{
			MdiTabGroupsCollection siblings = this.Siblings(group);
			MdiTabGroup next = group.Index + 1 < siblings.Count ? siblings[group.Index + 1] : null;
			MdiTabGroup[] groups = { group, next };
			MdiTabGroupResizingEventArgs resizing = null;
			if (next != null && moved != 0)
			{
				moved = System.Math.Max(24 - group.Extent, System.Math.Min(moved, next.Extent - 24));
				resizing = new MdiTabGroupResizingEventArgs(groups, new[] { group.Extent + moved, next.Extent - moved });
				if (this.TabGroupResizing != null)
					this.TabGroupResizing(this, resizing);
				if (!resizing.Cancel)
				{
					group.Extent = resizing.GetNewExtent(group);
					next.Extent = resizing.GetNewExtent(next);
				}
			}
			this.LayoutTabs();
			if (resizing != null && !resizing.Cancel && this.TabGroupResized != null)
				this.TabGroupResized(this, new MdiTabGroupResizedEventArgs(groups));
			if (this.SplitterDragged != null)
				this.SplitterDragged(this, new MdiTabGroupEventArgs(group));
		}

		#endregion // Tab strips

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
