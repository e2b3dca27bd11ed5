// Stand-in for the vendor control library (not its code): an OLAP data source reached over ADOMD (keeps its settings, connects nowhere).
namespace Infragistics.Olap.Adomd
{
	public class AdomdDataSource : OlapDataSource
	{
		public AdomdDataSource(AdomdInitialSettings initialSettings)
		{
			this.InitialSettings = initialSettings;
		}

		public AdomdInitialSettings InitialSettings { get; private set; }
	}
}
