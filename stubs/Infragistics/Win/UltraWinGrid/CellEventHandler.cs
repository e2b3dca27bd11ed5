// Stand-in for the vendor control library (not its code): handler of grid events about one cell.
namespace Infragistics.Win.UltraWinGrid
{
	public delegate void CellEventHandler(object sender, CellEventArgs e);
}
