// Stand-in for the vendor control library (not its code): a tabbed MDI manager (keeps its settings; the MDI children stay ordinary MDI windows).
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class UltraTabbedMdiManager : Component, ISupportInitialize
	{
		public MdiTabGroupSettings TabGroupSettings { get; } = new MdiTabGroupSettings();
		public MdiTabSettings TabSettings { get; } = new MdiTabSettings();

		/// <summary>The tab groups of the MDI children (the stand-in makes none: the children stay ordinary MDI windows).</summary>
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

		public Form MdiParent { get; set; }

		/// <summary>Whether the MDI children are shown as tabs.</summary>
		public bool Enabled { get; set; } = true;

		public event StoreTabEventHandler StoreTab;
		public event RestoreTabEventHandler RestoreTab;

		// The tab events (the stand-in keeps no tabs of its own: they are raised by whoever drives the tabs).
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

		/// <summary>Saves the settings and, for each MDI child of the MdiParent, the PersistedInfo its StoreTab handler gives it (as text).</summary>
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
				writer.Write(tab.PersistedInfo != null);
				if (tab.PersistedInfo != null)
					writer.Write(tab.PersistedInfo.ToString());
			}
			writer.Flush();
		}

		/// <summary>Loads what SaveAsBinary saved, raising RestoreTab for each saved tab.</summary>
		public void LoadFromBinary(System.IO.Stream stream)
		{
			System.IO.BinaryReader reader = new System.IO.BinaryReader(stream);
			this.Enabled = reader.ReadBoolean();
			this.ViewStyle = (ViewStyle)reader.ReadInt32();
			int count = reader.ReadInt32();
			for (int i = 0; i < count; i++)
			{
				MdiTab tab = new MdiTab { Index = i };
				if (reader.ReadBoolean())
					tab.PersistedInfo = reader.ReadString();
				RestoreTabEventArgs args = new RestoreTabEventArgs(tab);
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

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
