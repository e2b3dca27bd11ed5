// Stand-in for the vendor control library (not its code): handler of the grid's BeforeSummaryDialog event.
namespace Infragistics.Win.UltraWinGrid
{
	public delegate void BeforeSummaryDialogEventHandler(object sender, BeforeSummaryDialogEventArgs e);
}
