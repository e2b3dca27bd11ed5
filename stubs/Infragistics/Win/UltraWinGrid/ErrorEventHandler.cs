// Stand-in for the vendor control library (not its code): handler of the grid's Error event.
namespace Infragistics.Win.UltraWinGrid
{
	public delegate void ErrorEventHandler(object sender, ErrorEventArgs e);
}
