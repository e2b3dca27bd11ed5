// Stand-in for the vendor control library (not its code): the groups of a ribbon tab.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinToolbars
{
	public class RibbonGroupCollection : Collection<RibbonGroup>
	{
		private UltraToolbarsManager manager;

		internal RibbonGroupCollection(UltraToolbarsManager manager)
		{
			this.manager = manager;
		}

		/// <summary>Adds the designer's groups; their tools look their manager's tools up.</summary>
		public void AddRange(RibbonGroup[] groups)
		{
			foreach (RibbonGroup group in groups)
				this.Add(group);
		}

		/// <summary>A group added here looks its tools up among the tab's manager's tools.</summary>
		protected override void InsertItem(int index, RibbonGroup group)
		{
			if (this.manager != null)
				group.Tools.LookupManager = this.manager;
			base.InsertItem(index, group);
			if (this.manager != null)
				this.manager.RequestRefresh();
		}

		/// <summary>The manager of the tab the groups belong to, handed on to their tools.</summary>
		internal UltraToolbarsManager Manager
		{
			get { return this.manager; }
			set
			{
				this.manager = value;
				foreach (RibbonGroup group in this)
					group.Tools.LookupManager = value;
			}
		}

		public RibbonGroup this[string key]
		{
			get
			{
				foreach (RibbonGroup group in this)
					if (group.Key == key)
						return group;
				throw new System.Collections.Generic.KeyNotFoundException("No ribbon group with the key '" + key + "'.");
			}
		}

		public RibbonGroup Add(string key)
		{
			RibbonGroup group = new RibbonGroup(key, this.manager);
			this.Add(group);
			return group;
		}
	}
}
