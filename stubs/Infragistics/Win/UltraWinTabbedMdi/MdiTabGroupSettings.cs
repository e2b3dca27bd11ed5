// Stand-in for the vendor control library (not its code): the settings of a tabbed MDI manager's tab groups: keeps what is set, and a change raises SubObjectPropChanged.
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiTabGroupSettings : SubObjectBase
	{
		private Infragistics.Win.UltraWinTabs.TabStyle tabStyle;

		public Infragistics.Win.UltraWinTabs.TabStyle TabStyle
		{
			get { return this.tabStyle; }
			set { this.tabStyle = value; this.NotifyPropChange(TabbedMdiPropertyIds.TabStyle); }
		}
		private int tabsPerRow;

		public int TabsPerRow
		{
			get { return this.tabsPerRow; }
			set { this.tabsPerRow = value; this.NotifyPropChange(TabbedMdiPropertyIds.TabsPerRow); }
		}
		private Infragistics.Win.UltraWinTabs.TabSizing tabSizing;

		public Infragistics.Win.UltraWinTabs.TabSizing TabSizing
		{
			get { return this.tabSizing; }
			set { this.tabSizing = value; this.NotifyPropChange(TabbedMdiPropertyIds.TabSizing); }
		}
		private Infragistics.Win.UltraWinTabs.TabOrientation tabOrientation;

		public Infragistics.Win.UltraWinTabs.TabOrientation TabOrientation
		{
			get { return this.tabOrientation; }
			set { this.tabOrientation = value; this.NotifyPropChange(TabbedMdiPropertyIds.TabOrientation); }
		}
		private Infragistics.Win.UltraWinTabs.TextOrientation textOrientation;

		public Infragistics.Win.UltraWinTabs.TextOrientation TextOrientation
		{
			get { return this.textOrientation; }
			set { this.textOrientation = value; this.NotifyPropChange(TabbedMdiPropertyIds.TextOrientation); }
		}
		private DefaultableBoolean showPartialTabs;

		public DefaultableBoolean ShowPartialTabs
		{
			get { return this.showPartialTabs; }
			set { this.showPartialTabs = value; this.NotifyPropChange(TabbedMdiPropertyIds.ShowPartialTabs); }
		}
		private Infragistics.Win.UltraWinTabs.TabCloseButtonLocation closeButtonLocation;

		public Infragistics.Win.UltraWinTabs.TabCloseButtonLocation CloseButtonLocation
		{
			get { return this.closeButtonLocation; }
			set { this.closeButtonLocation = value; this.NotifyPropChange(TabbedMdiPropertyIds.CloseButtonLocation); }
		}
		private DefaultableInteger interTabSpacing;

		public DefaultableInteger InterTabSpacing
		{
			get { return this.interTabSpacing; }
			set { this.interTabSpacing = value; this.NotifyPropChange(TabbedMdiPropertyIds.InterTabSpacing); }
		}
		private int tabHeight;

		public int TabHeight
		{
			get { return this.tabHeight; }
			set { this.tabHeight = value; this.NotifyPropChange(TabbedMdiPropertyIds.TabHeight); }
		}
		private int minTabWidth;

		public int MinTabWidth
		{
			get { return this.minTabWidth; }
			set { this.minTabWidth = value; this.NotifyPropChange(TabbedMdiPropertyIds.MinTabWidth); }
		}
		private int maxTabWidth;

		public int MaxTabWidth
		{
			get { return this.maxTabWidth; }
			set { this.maxTabWidth = value; this.NotifyPropChange(TabbedMdiPropertyIds.MaxTabWidth); }
		}
		private System.Drawing.Size tabPadding;

		public System.Drawing.Size TabPadding
		{
			get { return this.tabPadding; }
			set { this.tabPadding = value; this.NotifyPropChange(TabbedMdiPropertyIds.TabPadding); }
		}
		private Infragistics.Win.UltraWinTabs.ScrollArrowStyle scrollArrowStyle;

		public Infragistics.Win.UltraWinTabs.ScrollArrowStyle ScrollArrowStyle
		{
			get { return this.scrollArrowStyle; }
			set { this.scrollArrowStyle = value; this.NotifyPropChange(TabbedMdiPropertyIds.ScrollArrowStyle); }
		}
		private Infragistics.Win.UltraWinTabs.DefaultableTabScrollButtons scrollButtons;

		public Infragistics.Win.UltraWinTabs.DefaultableTabScrollButtons ScrollButtons
		{
			get { return this.scrollButtons; }
			set { this.scrollButtons = value; this.NotifyPropChange(TabbedMdiPropertyIds.ScrollButtons); }
		}
		private int scrollTrackExtent;

		public int ScrollTrackExtent
		{
			get { return this.scrollTrackExtent; }
			set { this.scrollTrackExtent = value; this.NotifyPropChange(TabbedMdiPropertyIds.ScrollTrackExtent); }
		}
		private Infragistics.Win.UltraWinTabs.ScrollButtonTypes scrollButtonTypes;

		public Infragistics.Win.UltraWinTabs.ScrollButtonTypes ScrollButtonTypes
		{
			get { return this.scrollButtonTypes; }
			set { this.scrollButtonTypes = value; this.NotifyPropChange(TabbedMdiPropertyIds.ScrollButtonTypes); }
		}
		private DefaultableBoolean allowDrop;

		public DefaultableBoolean AllowDrop
		{
			get { return this.allowDrop; }
			set { this.allowDrop = value; this.NotifyPropChange(TabbedMdiPropertyIds.AllowDrop); }
		}
		private DefaultableBoolean showButtonSeparators;

		public DefaultableBoolean ShowButtonSeparators
		{
			get { return this.showButtonSeparators; }
			set { this.showButtonSeparators = value; this.NotifyPropChange(TabbedMdiPropertyIds.ShowButtonSeparators); }
		}
		private DefaultableBoolean autoSelect;

		public DefaultableBoolean AutoSelect
		{
			get { return this.autoSelect; }
			set { this.autoSelect = value; this.NotifyPropChange(TabbedMdiPropertyIds.AutoSelect); }
		}
		private UIElementButtonStyle buttonStyle;

		public UIElementButtonStyle ButtonStyle
		{
			get { return this.buttonStyle; }
			set { this.buttonStyle = value; this.NotifyPropChange(TabbedMdiPropertyIds.ButtonStyle); }
		}
		private UIElementButtonStyle tabButtonStyle;

		public UIElementButtonStyle TabButtonStyle
		{
			get { return this.tabButtonStyle; }
			set { this.tabButtonStyle = value; this.NotifyPropChange(TabbedMdiPropertyIds.TabButtonStyle); }
		}
		private DefaultableBoolean showTabListButton;

		public DefaultableBoolean ShowTabListButton
		{
			get { return this.showTabListButton; }
			set { this.showTabListButton = value; this.NotifyPropChange(TabbedMdiPropertyIds.ShowTabListButton); }
		}

		public Appearance CloseButtonAppearance { get; } = new Appearance();

		public Appearance HotTrackCloseButtonAppearance { get; } = new Appearance();

		public Appearance PressedCloseButtonAppearance { get; } = new Appearance();

		public Appearance ScrollButtonAppearance { get; } = new Appearance();

		public Appearance ScrollTrackAppearance { get; } = new Appearance();

		public Appearance TabAreaAppearance { get; } = new Appearance();

		public Appearance TabListButtonAppearance { get; } = new Appearance();

		/// <summary>Sets each setting back to its default and clears the appearances (the manager's Reset).</summary>
		internal void Reset()
		{
			// This stub's Reset is internal, so only code inside this assembly can call it; the
			// library's MdiTabGroupSettings exposes Reset publicly. Here it works by assigning
			// each default through its setter, so every assignment raises its own property-change
			// notification.
			this.TabStyle = default(Infragistics.Win.UltraWinTabs.TabStyle);
			this.TabsPerRow = default(int);
			this.TabSizing = default(Infragistics.Win.UltraWinTabs.TabSizing);
			this.TabOrientation = default(Infragistics.Win.UltraWinTabs.TabOrientation);
			this.TextOrientation = default(Infragistics.Win.UltraWinTabs.TextOrientation);
			this.ShowPartialTabs = default(DefaultableBoolean);
			this.CloseButtonLocation = default(Infragistics.Win.UltraWinTabs.TabCloseButtonLocation);
			this.InterTabSpacing = default(DefaultableInteger);
			this.TabHeight = default(int);
			this.MinTabWidth = default(int);
			this.MaxTabWidth = default(int);
			this.TabPadding = default(System.Drawing.Size);
			this.ScrollArrowStyle = default(Infragistics.Win.UltraWinTabs.ScrollArrowStyle);
			this.ScrollButtons = default(Infragistics.Win.UltraWinTabs.DefaultableTabScrollButtons);
			this.ScrollTrackExtent = default(int);
			this.ScrollButtonTypes = default(Infragistics.Win.UltraWinTabs.ScrollButtonTypes);
			this.AllowDrop = default(DefaultableBoolean);
			this.ShowButtonSeparators = default(DefaultableBoolean);
			this.AutoSelect = default(DefaultableBoolean);
			this.ButtonStyle = default(UIElementButtonStyle);
			this.TabButtonStyle = default(UIElementButtonStyle);
			this.ShowTabListButton = default(DefaultableBoolean);
			this.CloseButtonAppearance.Reset();
			this.HotTrackCloseButtonAppearance.Reset();
			this.PressedCloseButtonAppearance.Reset();
			this.ScrollButtonAppearance.Reset();
			this.ScrollTrackAppearance.Reset();
			this.TabAreaAppearance.Reset();
			this.TabListButtonAppearance.Reset();
		}
	}
}
