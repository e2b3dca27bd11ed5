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
