// Stand-in for the vendor control library (not its code): the quick access toolbar of a ribbon.
namespace Infragistics.Win.UltraWinToolbars
{
	public class QuickAccessToolbar
	{
		internal QuickAccessToolbar(UltraToolbarsManager manager)
		{
			this.NonInheritedTools = new ToolsCollection { LookupManager = manager };
		}

		/// <summary>The tools the toolbar shows.</summary>
		public ToolsCollection NonInheritedTools { get; private set; }
	}
}
