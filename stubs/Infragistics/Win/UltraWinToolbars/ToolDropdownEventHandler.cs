// Stand-in for the vendor control library (not its code): handles a tool dropdown event.
namespace Infragistics.Win.UltraWinToolbars
{
	public delegate void ToolDropdownEventHandler(object sender, ToolDropdownEventArgs e);
}
