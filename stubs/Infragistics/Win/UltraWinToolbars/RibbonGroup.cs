// Stand-in for the vendor control library (not its code): a group of tools on a ribbon tab.
namespace Infragistics.Win.UltraWinToolbars
{
	public class RibbonGroup
	{
		/// <summary>A group the designer makes; it joins a manager when added to a tab's groups.</summary>
		public RibbonGroup(string key)
			: this(key, (UltraToolbarsManager)null)
		{
		}

		public RibbonGroup(string key, string caption)
			: this(key, (UltraToolbarsManager)null)
		{
			this.Caption = caption;
		}

		internal RibbonGroup(string key, UltraToolbarsManager manager)
		{
			this.Key = key;
			this.Tools = new ToolsCollection { LookupManager = manager };
		}

		public string Key { get; private set; }
		public string Caption { get; set; }
		public RibbonGroupToolLayoutDirection LayoutDirection { get; set; }
		public RibbonToolSize PreferredToolSize { get; set; }
		public RibbonGroupSettings Settings { get; } = new RibbonGroupSettings();

		/// <summary>The tools the group shows (instances of the manager's tools).</summary>
		public ToolsCollection Tools { get; private set; }
	}
}
