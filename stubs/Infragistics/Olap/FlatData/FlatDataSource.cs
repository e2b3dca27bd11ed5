// Stand-in for the vendor control library (not its code): an OLAP data source over flat (list) data (keeps its settings).
namespace Infragistics.Olap.FlatData
{
	public class FlatDataSource : OlapDataSource
	{
		public FlatDataSource(FlatDataSourceInitialSettings initialSettings)
		{
			this.InitialSettings = initialSettings;
		}

		public FlatDataSourceInitialSettings InitialSettings { get; private set; }
	}
}
