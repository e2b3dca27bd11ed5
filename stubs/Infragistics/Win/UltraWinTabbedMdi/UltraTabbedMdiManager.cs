// Stand-in for the vendor control library (not its code): a tabbed MDI manager (keeps its settings and a tab model: a tab per MDI child in a group; the MDI children stay ordinary MDI windows).
using System.ComponentModel;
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
		}
		public UltraTabbedMdiManager()
		{
		}

		public UltraTabbedMdiManager(IContainer container)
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

		/// <summary>Whether the MDI children are shown as tabs.</summary>
		public bool Enabled { get; set; } = true;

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

		/// <summary>Saves the settings and, for each MDI child of the MdiParent, whether it is visible and the PersistedInfo its StoreTab handler gives it (as text).</summary>
		public void SaveAsBinary(System.IO.Stream stream)
		{
			System.IO.BinaryWriter writer = new System.IO.BinaryWriter(stream);
			writer.Write(this.Enabled);
			writer.Write((int)this.ViewStyle);
			Form[] children = this.MdiParent != null ? this.MdiParent.MdiChildren : new Form[0];
			writer.Write(children.Length);
			for (int i = 0; i < children.Length; i++)
			{
				MdiTab tab = new MdiTab { Index = i, Form = children[i], TextResolved = children[i].Text };
				if (this.StoreTab != null)
					this.StoreTab(this, new StoreTabEventArgs(tab));
				// One byte per tab: 1 = PersistedInfo follows, 2 = the form was hidden (earlier layouts wrote a bool here: 0 or 1).
				writer.Write((byte)((tab.PersistedInfo != null ? 1 : 0) | (children[i].Visible ? 0 : 2)));
				if (tab.PersistedInfo != null)
					writer.Write(tab.PersistedInfo.ToString());
			}
			writer.Flush();
		}

		/// <summary>Loads what SaveAsBinary saved, raising RestoreTab for each saved tab (WasVisible tells whether its form was visible).</summary>
		public void LoadFromBinary(System.IO.Stream stream)
		{
			System.IO.BinaryReader reader = new System.IO.BinaryReader(stream);
			this.Enabled = reader.ReadBoolean();
			this.ViewStyle = (ViewStyle)reader.ReadInt32();
			int count = reader.ReadInt32();
			for (int i = 0; i < count; i++)
			{
				MdiTab tab = new MdiTab { Index = i };
				byte flags = reader.ReadByte();
				if ((flags & 1) != 0)
					tab.PersistedInfo = reader.ReadString();
				RestoreTabEventArgs args = new RestoreTabEventArgs(tab) { WasVisible = (flags & 2) == 0 };
				if (this.RestoreTab != null)
					this.RestoreTab(this, args);
				tab.Form = args.Form;
			}
		}
		public ViewStyle ViewStyle { get; set; }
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
				return tab != null && tab.TabGroup != null && tab.TabGroup.Tabs.Count > 1 && this.TabGroups.Count < this.MaxTabGroups;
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
				this.mdiClient = null;
			}
			foreach (MdiTab tab in this.tabs.ToArray())
				this.UnhookForm(tab.Form);
		}

		private void HookClient(MdiClient client)
		{
			if (this.mdiClient == client)
				return;
			this.mdiClient = client;
			client.ControlAdded += this.OnClientControlAdded;
			client.ControlRemoved += this.OnClientControlRemoved;
			foreach (Control control in client.Controls)
				if (control is Form)
					this.AddTab((Form)control);
		}

		private void UnhookForm(Form form)
		{
			form.VisibleChanged -= this.OnChildVisibleChanged;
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
		}

		private void OnChildVisibleChanged(object sender, System.EventArgs e)
		{
			Form form = (Form)sender;
			MdiTab tab = this.TabFromForm(form);
			if (tab == null || form.IsDisposed || form.Disposing)
				return;
			if (form.Visible && tab.TabGroup == null)
				this.DisplayTab(tab);
			else if (!form.Visible && tab.TabGroup != null)
				this.HideTab(tab);
		}

		private void OnMdiChildActivate(object sender, System.EventArgs e)
		{
			MdiTab tab = this.ActiveTab;
			if (tab == null || tab == this.lastActivatedTab)
				return;
			this.lastActivatedTab = tab;
			CancelableMdiTabEventArgs selecting = new CancelableMdiTabEventArgs(tab);
			if (this.TabSelecting != null)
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
			form.VisibleChanged += this.OnChildVisibleChanged;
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
			if (this.lastActivatedTab == tab)
				this.lastActivatedTab = null;
			MdiTabGroup group = tab.TabGroup;
			if (group != null)
			{
				group.Tabs.Remove(tab);
				tab.TabGroup = null;
				this.RemoveGroupIfEmpty(group);
			}
			else
				this.HiddenTabs.Remove(tab);
			if (this.TabClosed != null && !this.IsParentGoing())
				this.TabClosed(this, new MdiTabEventArgs(tab));
			this.NotifyPropChange(TabbedMdiPropertyIds.Tabs);
		}

		private bool IsParentGoing()
		{
			return this.mdiParent == null || this.mdiParent.IsDisposed || this.mdiParent.Disposing;
		}

		/// <summary>Puts a shown form's tab into the group of the last active tab (else the first group; a first group is made when there is none).</summary>
		private void DisplayTab(MdiTab tab)
		{
			if (this.TabDisplaying != null)
				this.TabDisplaying(this, new MdiTabEventArgs(tab));
			MdiTabGroup group = this.lastActivatedTab != null && this.lastActivatedTab != tab ? this.lastActivatedTab.TabGroup : null;
			if (group == null)
				group = this.TabGroups.Count > 0 ? this.TabGroups[0] : this.CreateGroup(0);
			this.HiddenTabs.Remove(tab);
			group.Tabs.Add(tab);
			tab.TabGroup = group;
			if (this.TabDisplayed != null)
				this.TabDisplayed(this, new MdiTabEventArgs(tab));
			this.NotifyPropChange(TabbedMdiPropertyIds.Tabs);
		}

		private void HideTab(MdiTab tab)
		{
			MdiTabGroup group = tab.TabGroup;
			group.Tabs.Remove(tab);
			tab.TabGroup = null;
			this.HiddenTabs.Add(tab);
			this.RemoveGroupIfEmpty(group);
			this.NotifyPropChange(TabbedMdiPropertyIds.Tabs);
		}

		private MdiTabGroup CreateGroup(int index)
		{
			MdiTabGroup group = new MdiTabGroup();
			this.TabGroups.Insert(index, group);
			if (this.InitializeTabGroup != null)
				this.InitializeTabGroup(this, new MdiTabGroupEventArgs(group));
			this.NotifyPropChange(TabbedMdiPropertyIds.TabGroups);
			return group;
		}

		private void RemoveGroupIfEmpty(MdiTabGroup group)
		{
			if (group.Tabs.Count > 0 || !this.TabGroups.Remove(group))
				return;
			this.NotifyPropChange(TabbedMdiPropertyIds.TabGroups);
		}

		private void MoveTab(MdiTab tab, MdiTabGroup target)
		{
			MdiTabGroup source = tab.TabGroup;
			source.Tabs.Remove(tab);
			target.Tabs.Add(tab);
			tab.TabGroup = target;
			this.RemoveGroupIfEmpty(source);
			if (this.TabMoved != null)
				this.TabMoved(this, new MdiTabEventArgs(tab));
			this.NotifyPropChange(TabbedMdiPropertyIds.Tabs);
		}

		/// <summary>MdiTab.MoveToNewGroup: TabMoving (for a new group its TabGroup is none) can cancel; the group is made at First, Last, or before/after the tab's group.</summary>
		internal MdiTabGroup MoveTabToNewGroup(MdiTab tab, MdiTabGroupPosition position)
		{
			if (tab.TabGroup == null || this.TabGroups.Count >= this.MaxTabGroups)
				return null;
			MdiTabMovingEventArgs moving = new MdiTabMovingEventArgs(tab, null);
			if (this.TabMoving != null)
				this.TabMoving(this, moving);
			if (moving.Cancel)
				return null;
			int index;
			switch (position)
			{
				case MdiTabGroupPosition.First: index = 0; break;
				case MdiTabGroupPosition.Previous: index = tab.TabGroup.Index; break;
				case MdiTabGroupPosition.Next: index = tab.TabGroup.Index + 1; break;
				default: index = this.TabGroups.Count; break;
			}
			MdiTabGroup group = this.CreateGroup(index);
			this.MoveTab(tab, group);
			return group;
		}

		/// <summary>MdiTab.MoveToGroup: moves the tab into the first/last group or the one before/after its own; TabMoving can cancel.</summary>
		internal void MoveTabToGroup(MdiTab tab, MdiTabGroupPosition position)
		{
			if (tab.TabGroup == null)
				return;
			int index;
			switch (position)
			{
				case MdiTabGroupPosition.First: index = 0; break;
				case MdiTabGroupPosition.Last: index = this.TabGroups.Count - 1; break;
				case MdiTabGroupPosition.Next: index = tab.TabGroup.Index + 1; break;
				default: index = tab.TabGroup.Index - 1; break;
			}
			if (index < 0 || index >= this.TabGroups.Count || this.TabGroups[index] == tab.TabGroup)
				return;
			MdiTabGroup target = this.TabGroups[index];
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

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
