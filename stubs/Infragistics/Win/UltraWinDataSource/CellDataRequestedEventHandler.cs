// Stand-in for the vendor control library (not its code): handler of a data source's request for a cell value.
namespace Infragistics.Win.UltraWinDataSource
{
	public delegate void CellDataRequestedEventHandler(object sender, CellDataRequestedEventArgs e);
}
