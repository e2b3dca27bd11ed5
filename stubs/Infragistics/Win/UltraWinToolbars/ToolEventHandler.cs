// Stand-in for the vendor control library (not its code): handles an event about a tool.
namespace Infragistics.Win.UltraWinToolbars
{
	public delegate void ToolEventHandler(object sender, ToolEventArgs e);
}
