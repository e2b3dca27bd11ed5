// Stand-in for the vendor control library (not its code): handler of a click on a tool.
namespace Infragistics.Win.UltraWinToolbars
{
	public delegate void ToolClickEventHandler(object sender, ToolClickEventArgs e);
}
