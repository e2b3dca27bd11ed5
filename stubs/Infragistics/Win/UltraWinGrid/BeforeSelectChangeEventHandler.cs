// Stand-in for the vendor control library (not its code): handler of the grid's BeforeSelectChange event.
namespace Infragistics.Win.UltraWinGrid
{
	public delegate void BeforeSelectChangeEventHandler(object sender, BeforeSelectChangeEventArgs e);
}
