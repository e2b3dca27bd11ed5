// Stand-in for the vendor control library (not its code): a tab of a ribbon with its groups.
namespace Infragistics.Win.UltraWinToolbars
{
	public class RibbonTab
	{
		/// <summary>A tab the designer makes; it joins a manager when added to a ribbon's tabs.</summary>
		public RibbonTab(string key)
			: this(key, (UltraToolbarsManager)null)
		{
		}

		public RibbonTab(string key, string caption)
			: this(key, (UltraToolbarsManager)null)
		{
			this.Caption = caption;
		}

		internal RibbonTab(string key, UltraToolbarsManager manager)
		{
			this.Key = key;
			this.Groups = new RibbonGroupCollection(manager);
		}

		public string Key { get; private set; }

		/// <summary>The tab's key (its name).</summary>
		public override string ToString()
		{
			return this.Key;
		}

		public string Caption { get; set; }

		/// <summary>Whether the ribbon shows the tab (the customization dialog hides it when unchecked).</summary>
		internal bool Visible { get; set; } = true;
		/// <summary>The letters that pick it from the keyboard when key tips show.</summary>
		public string KeyTip { get; set; }
		public string ContextualTabGroupKey { get; set; }
		/// <summary>The contextual tab group the tab is shown in.</summary>
		public ContextualTabGroup ContextualTabGroup { get; set; }
		public Infragistics.Win.Notifications.NotificationBadgeSettings NotificationBadgeSettings { get; } = new Infragistics.Win.Notifications.NotificationBadgeSettings();
		public RibbonGroupCollection Groups { get; private set; }
	}
}
