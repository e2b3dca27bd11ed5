// Stand-in for the vendor control library (not its code): handler of the calc manager's FormatValue event.
namespace Infragistics.Win.UltraWinCalcManager
{
	public delegate void FormatValueEventHandler(object sender, FormatValueEventArgs e);
}
