// Stand-in for the vendor control library (not its code): the tools a toolbars manager owns (the root tools that toolbars, menus and ribbon groups show instances of).
namespace Infragistics.Win.UltraWinToolbars
{
	public class RootToolsCollection : ToolsCollection
	{
		internal RootToolsCollection(UltraToolbarsManager manager) : base(manager)
		{
		}
	}
}
