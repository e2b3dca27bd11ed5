// Stand-in for the vendor control library (not its code): handles a flat data source's AggregateMeasure event.
namespace Infragistics.Olap.FlatData
{
	public delegate void AggregateMeasureHandler(object sender, AggregateMeasureEventArgs e);
}
