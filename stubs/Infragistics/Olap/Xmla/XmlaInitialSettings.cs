// Stand-in for the vendor control library (not its code): the settings an XMLA data source starts with.
namespace Infragistics.Olap.Xmla
{
	public class XmlaInitialSettings
	{
	}
}
