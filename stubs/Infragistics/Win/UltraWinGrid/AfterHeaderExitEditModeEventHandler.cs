// Stand-in for the vendor control library (not its code): handler of the grid's AfterHeaderExitEditMode event.
namespace Infragistics.Win.UltraWinGrid
{
	public delegate void AfterHeaderExitEditModeEventHandler(object sender, AfterHeaderExitEditModeEventArgs e);
}
