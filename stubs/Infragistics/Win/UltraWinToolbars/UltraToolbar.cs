// Stand-in for the vendor control library (not its code): a toolbar of a toolbars manager (its tools are shown by the dock area it docks in).
namespace Infragistics.Win.UltraWinToolbars
{
	public class UltraToolbar
	{
		private readonly ToolsCollection nonInheritedTools = new ToolsCollection();

		public UltraToolbar(string key)
		{
			this.Key = key;
			this.DockedPosition = DockedPosition.Top;
		}

		public string Key { get; private set; }
		public string Text { get; set; }
		public int DockedColumn { get; set; }
		public int DockedRow { get; set; }
		public System.Drawing.Size FloatingSize { get; set; }
		public DockedPosition DockedPosition { get; set; }
		public bool IsMainMenuBar { get; set; }
		public bool Visible { get; set; } = true;
		public ToolbarSettings Settings { get; } = new ToolbarSettings();

		public ToolsCollection NonInheritedTools
		{
			get { return this.nonInheritedTools; }
		}

		/// <summary>The toolbar's tools (the stand-in inherits none, so its own).</summary>
		public ToolsCollection Tools
		{
			get { return this.nonInheritedTools; }
		}

		public Infragistics.Win.Notifications.NotificationBadgeSettings NotificationBadgeSettings { get; } = new Infragistics.Win.Notifications.NotificationBadgeSettings();
	}
}
