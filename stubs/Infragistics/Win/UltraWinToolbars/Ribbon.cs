// Stand-in for the vendor control library (not its code): the ribbon of a toolbars manager: its tabs, application menu and quick access toolbar (kept as set; the stand-in draws no ribbon).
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
		}

		public string Caption { get; set; }

		public bool Visible { get; set; }
		public Image ApplicationMenuButtonImage { get; set; }
		public RibbonTabCollection Tabs { get; private set; }
		public ApplicationMenu ApplicationMenu { get; private set; }
		public QuickAccessToolbar QuickAccessToolbar { get; private set; }

		/// <summary>The designer's tabs: the ribbon's own tabs (the stand-in inherits none).</summary>
		public RibbonTabCollection NonInheritedRibbonTabs
		{
			get { return this.Tabs; }
		}

		public ContextualTabGroupsCollection NonInheritedContextualTabGroups { get; } = new ContextualTabGroupsCollection();
		public FileMenuStyle FileMenuStyle { get; set; }
		public ApplicationMenu2010 ApplicationMenu2010 { get; } = new ApplicationMenu2010();
	}
}
