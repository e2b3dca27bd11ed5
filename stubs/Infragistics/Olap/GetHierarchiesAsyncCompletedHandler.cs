// Stand-in for the vendor control library (not its code): handles a data source's GetHierarchiesAsyncCompleted event.
namespace Infragistics.Olap
{
	public delegate void GetHierarchiesAsyncCompletedHandler(object sender, GetHierarchiesAsyncCompletedEventArgs e);
}
