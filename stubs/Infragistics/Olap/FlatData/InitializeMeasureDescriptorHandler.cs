// Stand-in for the vendor control library (not its code): handles a flat data source's InitializeMeasureDescriptor event.
namespace Infragistics.Olap.FlatData
{
	public delegate void InitializeMeasureDescriptorHandler(object sender, InitializeMeasureDescriptorEventArgs e);
}
