// Stand-in for the vendor control library (not its code): an OLAP data source reached over XMLA (keeps its settings, connects nowhere).
namespace Infragistics.Olap.Xmla
{
	public class XmlaDataSource : OlapDataSource
	{
		public XmlaDataSource(XmlaInitialSettings initialSettings)
		{
			this.InitialSettings = initialSettings;
		}

		public XmlaInitialSettings InitialSettings { get; private set; }
	}
}
