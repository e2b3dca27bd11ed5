// Stand-in for the vendor control library (not its code): the settings an ADOMD data source starts with.
namespace Infragistics.Olap.Adomd
{
	public class AdomdInitialSettings
	{
	}
}
