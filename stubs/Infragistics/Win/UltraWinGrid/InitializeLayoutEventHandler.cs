// Stand-in for the vendor control library (not its code): handler of the grid's InitializeLayout event.
namespace Infragistics.Win.UltraWinGrid
{
	public delegate void InitializeLayoutEventHandler(object sender, InitializeLayoutEventArgs e);
}
