// Stand-in for the vendor control library (not its code): handler of the grid's InitializeRow event.
namespace Infragistics.Win.UltraWinGrid
{
	public delegate void InitializeRowEventHandler(object sender, InitializeRowEventArgs e);
}
