// Stand-in for the vendor control library (not its code): the toolbar along the bottom of a ribbon's application menu.
namespace Infragistics.Win.UltraWinToolbars
{
	public class ApplicationMenuFooterToolbar
	{
		internal ApplicationMenuFooterToolbar(UltraToolbarsManager manager)
		{
			this.Tools = new ToolsCollection { LookupManager = manager };
		}

		/// <summary>The tools the toolbar shows (instances of the manager's tools).</summary>
		public ToolsCollection Tools { get; private set; }

		public ApplicationMenuFooterToolbarSettings Settings { get; } = new ApplicationMenuFooterToolbarSettings();
	}
}
