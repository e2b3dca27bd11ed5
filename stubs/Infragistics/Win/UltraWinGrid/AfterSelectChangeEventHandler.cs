// Stand-in for the vendor control library (not its code): handler of the grid's AfterSelectChange event.
namespace Infragistics.Win.UltraWinGrid
{
	public delegate void AfterSelectChangeEventHandler(object sender, AfterSelectChangeEventArgs e);
}
