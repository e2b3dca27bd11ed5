// Stand-in for the vendor control library (not its code): handles a flat data source's InitializeHierarchyDescriptor event.
namespace Infragistics.Olap.FlatData
{
	public delegate void InitializeHierarchyDescriptorHandler(object sender, InitializeHierarchyDescriptorEventArgs e);
}
