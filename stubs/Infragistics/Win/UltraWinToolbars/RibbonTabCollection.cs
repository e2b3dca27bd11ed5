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
				this.Add(tab);
		}

		/// <summary>A tab added here joins the manager: its groups' tools look the manager's tools up.</summary>
		protected override void InsertItem(int index, RibbonTab tab)
		{
			tab.Groups.Manager = this.manager;
			base.InsertItem(index, tab);
			if (this.manager != null)
				this.manager.RequestRefresh();
		}

		public RibbonTab this[string key]
		{
			get
			{
				foreach (RibbonTab tab in this)
					if (tab.Key == key)
						return tab;
				throw new System.Collections.Generic.KeyNotFoundException("No ribbon tab with the key '" + key + "'.");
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
