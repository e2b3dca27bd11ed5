// Stand-in for the vendor control library (not its code): one side of a ribbon's application menu with its tools.
namespace Infragistics.Win.UltraWinToolbars
{
	public class ApplicationMenuArea
	{
		internal ApplicationMenuArea(UltraToolbarsManager manager)
		{
			this.Tools = new ToolsCollection { LookupManager = manager };
		}

		/// <summary>The tools the area shows (instances of the manager's tools).</summary>
		public ToolsCollection Tools { get; private set; }

		public ApplicationMenuAreaSettings Settings { get; } = new ApplicationMenuAreaSettings();
	}
}
