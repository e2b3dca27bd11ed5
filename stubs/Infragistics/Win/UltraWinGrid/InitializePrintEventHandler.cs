// Stand-in for the vendor control library (not its code): the handler of the grid's InitializePrint event.
namespace Infragistics.Win.UltraWinGrid
{
	public delegate void InitializePrintEventHandler(object sender, CancelablePrintEventArgs e);
}
