// Stand-in for the vendor control library (not its code): a group of tabs of a tabbed MDI manager, with its own settings (or a group holding nested groups).
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiTabGroup
	{
		public int Index { get; internal set; }

		/// <summary>The group holding this one (none for a top-level group).</summary>
		public MdiTabGroup Parent { get; internal set; }
		public MdiTabSettings TabSettings { get; } = new MdiTabSettings();
		public MdiTabGroupSettings Settings { get; } = new MdiTabGroupSettings();

		/// <summary>The tabs the group shows.</summary>
		public MdiTabsCollection Tabs { get; } = new MdiTabsCollection();

		/// <summary>The groups nested in this one (laid out across the way of the groups around it); a group holds tabs or groups, not both.</summary>
		internal MdiTabGroupsCollection TabGroups { get; } = new MdiTabGroupsCollection();

		/// <summary>The tab whose form the group shows in front of its other tabs' forms.</summary>
		internal MdiTab SelectedTab { get; set; }

		/// <summary>The group's width (side by side) or height (one under another) in pixels; 0 until laid out.</summary>
		internal int Extent { get; set; }
	}
}
