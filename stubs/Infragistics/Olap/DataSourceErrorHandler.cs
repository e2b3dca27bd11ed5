// Stand-in for the vendor control library (not its code): handles a data source's DataSourceError event.
namespace Infragistics.Olap
{
	public delegate void DataSourceErrorHandler(object sender, DataSourceErrorEventArgs e);
}
