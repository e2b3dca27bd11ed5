// Stand-in for the vendor control library (not its code): the settings a flat data source starts with.
namespace Infragistics.Olap.FlatData
{
	public class FlatDataSourceInitialSettings
	{
	}
}
