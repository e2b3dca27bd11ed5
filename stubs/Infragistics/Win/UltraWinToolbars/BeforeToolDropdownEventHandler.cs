// Stand-in for the vendor control library (not its code): handler before a tool drops down its menu.
namespace Infragistics.Win.UltraWinToolbars
{
	public delegate void BeforeToolDropdownEventHandler(object sender, BeforeToolDropdownEventArgs e);
}
