// Stand-in for the vendor control library (not its code): the settings an XMLA data source starts with.
namespace Infragistics.Olap.Xmla
{
	public class XmlaInitialSettings
	{
		public string ServerUrl { get; set; }
		public string Catalog { get; set; }
		public string Cube { get; set; }
		public string Rows { get; set; }
		public string Columns { get; set; }
		public string Measures { get; set; }
	}
}
