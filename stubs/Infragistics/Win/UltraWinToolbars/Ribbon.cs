// Stand-in for the vendor control library (not its code): the ribbon of a toolbars manager: its tabs, application menu and quick access toolbar (shown by the manager's top dock area, see RibbonView).
using System.Drawing;

namespace Infragistics.Win.UltraWinToolbars
{
	public class Ribbon : RibbonSettings
	{
		internal Ribbon(UltraToolbarsManager manager)
		{
			this.Tabs = new RibbonTabCollection(manager);
			this.ApplicationMenu = new ApplicationMenu(manager);
			this.QuickAccessToolbar = new QuickAccessToolbar(manager);
			this.ApplicationMenu2010.NavigationMenu.NonInheritedTools.LookupManager = manager;
			this.ApplicationMenu2010.Manager = manager;
			this.manager = manager;
		}

		private readonly UltraToolbarsManager manager;
		private RibbonTab selectedTab;

		/// <summary>The tab whose groups the ribbon shows; a change raises the manager's BeforeRibbonTabSelected (which can cancel it) and AfterRibbonTabSelected.</summary>
		public RibbonTab SelectedTab
		{
			get { return this.selectedTab; }
			set
			{
				if (value == this.selectedTab)
					return;
				if (this.manager != null && this.manager.OnBeforeRibbonTabSelected(value))
					return;
				this.selectedTab = value;
				if (this.manager != null)
				{
					this.manager.OnAfterRibbonTabSelected(value);
					this.manager.RequestRefresh();
				}
			}
		}

		public string Caption { get; set; }

		private bool visible;
		private bool isMinimized;
		private Image applicationMenuButtonImage;
		private string fileMenuButtonCaption;

		private void Changed()
		{
			if (this.manager != null)
				this.manager.RequestRefresh();
		}

		/// <summary>Whether the top dock area shows the ribbon.</summary>
		public bool Visible
		{
			get { return this.visible; }
			set { this.visible = value; this.Changed(); }
		}

		public Image ApplicationMenuButtonImage
		{
			get { return this.applicationMenuButtonImage; }
			set { this.applicationMenuButtonImage = value; this.Changed(); }
		}
		public RibbonTabCollection Tabs { get; private set; }
		public ApplicationMenu ApplicationMenu { get; private set; }
		public QuickAccessToolbar QuickAccessToolbar { get; private set; }

		/// <summary>The designer's tabs: the ribbon's own tabs (the stand-in inherits none).</summary>
		public RibbonTabCollection NonInheritedRibbonTabs
		{
			get { return this.Tabs; }
		}

		public ContextualTabGroupsCollection NonInheritedContextualTabGroups { get; } = new ContextualTabGroupsCollection();

		/// <summary>The ribbon's contextual tab groups (the stand-in inherits none, so its own).</summary>
		public ContextualTabGroupsCollection ContextualTabGroups
		{
			get { return this.NonInheritedContextualTabGroups; }
		}

		/// <summary>What shows the ribbon's and quick access toolbar's customization dialog (from the ribbon's menus; none: they cannot be customized).</summary>
		public Infragistics.Win.SupportDialogs.RibbonCustomizationProvider.IRibbonCustomizationProvider RibbonCustomizationProvider { get; set; }

		public string FileMenuButtonCaption
		{
			get { return this.fileMenuButtonCaption; }
			set { this.fileMenuButtonCaption = value; this.Changed(); }
		}

		/// <summary>A minimized ribbon shows only its tabs; a click on a tab drops its groups down.</summary>
		public bool IsMinimized
		{
			get { return this.isMinimized; }
			set { this.isMinimized = value; this.Changed(); }
		}

		private Appearance fileMenuButtonAppearance;
		private Appearance fileMenuButtonActiveAppearance;
		private Appearance fileMenuButtonHotTrackAppearance;

		/// <summary>The file menu button's appearances, made on first use.</summary>
		public Appearance FileMenuButtonAppearance
		{
			get { return this.fileMenuButtonAppearance ?? (this.fileMenuButtonAppearance = new Appearance()); }
			set { this.fileMenuButtonAppearance = value; }
		}

		public Appearance FileMenuButtonActiveAppearance
		{
			get { return this.fileMenuButtonActiveAppearance ?? (this.fileMenuButtonActiveAppearance = new Appearance()); }
			set { this.fileMenuButtonActiveAppearance = value; }
		}

		public Appearance FileMenuButtonHotTrackAppearance
		{
			get { return this.fileMenuButtonHotTrackAppearance ?? (this.fileMenuButtonHotTrackAppearance = new Appearance()); }
			set { this.fileMenuButtonHotTrackAppearance = value; }
		}
		private FileMenuStyle fileMenuStyle;

		/// <summary>Which application menu the file menu button drops down.</summary>
		public FileMenuStyle FileMenuStyle
		{
			get { return this.fileMenuStyle; }
			set { this.fileMenuStyle = value; this.Changed(); }
		}
		private TabItemAreaDisplayStyle tabItemAreaDisplayStyle;

		/// <summary>Whether the tabs always show or are hidden until the user drops them down (AutoHide).</summary>
		public TabItemAreaDisplayStyle TabItemAreaDisplayStyle
		{
			get { return this.tabItemAreaDisplayStyle; }
			set { this.tabItemAreaDisplayStyle = value; this.Changed(); }
		}
		public ApplicationMenu2010 ApplicationMenu2010 { get; } = new ApplicationMenu2010();
	}
}
