// Stand-in for the vendor control library (not its code): the connection and the initial layout of an ADOMD data source (kept as set; the stand-in connects to no server).
namespace Infragistics.Olap.Adomd
{
	public class AdomdInitialSettings
	{
		public string ConnectionString { get; set; }
		public string Catalog { get; set; }
		public string Cube { get; set; }
		public string Rows { get; set; }
		public string Columns { get; set; }
		public string Measures { get; set; }
		public string Filters { get; set; }
	}
}
