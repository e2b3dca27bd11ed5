// Stand-in for the vendor control library (not its code): the tabs of a ribbon.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinToolbars
{
	public class RibbonTabCollection : Collection<RibbonTab>
	{
		private readonly UltraToolbarsManager manager;

		internal RibbonTabCollection(UltraToolbarsManager manager)
		{
			this.manager = manager;
		}

		/// <summary>Adds the designer's tabs to the manager's ribbon.</summary>
		public void AddRange(RibbonTab[] tabs)
		{
			foreach (RibbonTab tab in tabs)
			{
				tab.Groups.Manager = this.manager;
				this.Add(tab);
			}
		}

		public RibbonTab Add(string key)
		{
			RibbonTab tab = new RibbonTab(key, this.manager);
			this.Add(tab);
			return tab;
		}
	}
}
