// Stand-in for the vendor control library (not its code): handles a data source's InitializeAsyncCompleted event.
namespace Infragistics.Olap
{
	public delegate void InitializeAsyncCompletedHandler(object sender, InitializeAsyncCompletedEventArgs e);
}
