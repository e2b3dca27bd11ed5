// Stand-in for the vendor control library (not its code): the quick access toolbar of a ribbon.
namespace Infragistics.Win.UltraWinToolbars
{
	public class QuickAccessToolbar
	{
		internal QuickAccessToolbar(UltraToolbarsManager manager)
		{
			this.NonInheritedTools = new ToolsCollection { LookupManager = manager };
			this.ContextMenuTools = new ToolsCollection { LookupManager = manager };
			this.manager = manager;
		}

		private readonly UltraToolbarsManager manager;
		private QuickAccessToolbarLocation location;

		/// <summary>The toolbar's tools (the stand-in inherits none, so its own).</summary>
		public ToolsCollection Tools
		{
			get { return this.NonInheritedTools; }
		}

		/// <summary>The tools its context menu offers to add.</summary>
		public ToolsCollection ContextMenuTools { get; private set; }

		/// <summary>Above or below the ribbon's tabs and groups; a change moves the toolbar there.</summary>
		public QuickAccessToolbarLocation Location
		{
			get { return this.location; }
			set
			{
				this.location = value;
				if (this.manager != null)
					this.manager.RequestRefresh();
			}
		}

		public Infragistics.Win.Notifications.NotificationBadgeSettings NotificationBadgeSettings { get; } = new Infragistics.Win.Notifications.NotificationBadgeSettings();

		/// <summary>The tools the toolbar shows.</summary>
		public ToolsCollection NonInheritedTools { get; private set; }
	}
}
