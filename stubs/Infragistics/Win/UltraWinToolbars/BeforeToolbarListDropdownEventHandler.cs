// Stand-in for the vendor control library (not its code): handles the event before the toolbar list drops down.
namespace Infragistics.Win.UltraWinToolbars
{
	public delegate void BeforeToolbarListDropdownEventHandler(object sender, BeforeToolbarListDropdownEventArgs e);
}
