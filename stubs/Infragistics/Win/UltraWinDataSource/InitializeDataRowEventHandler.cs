// Stand-in for the vendor control library (not its code): handler of a data source's setup of a new row.
namespace Infragistics.Win.UltraWinDataSource
{
	public delegate void InitializeDataRowEventHandler(object sender, InitializeDataRowEventArgs e);
}
