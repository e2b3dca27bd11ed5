// Stand-in for the vendor control library (not its code): the settings a flat data source starts with.
namespace Infragistics.Olap.FlatData
{
	public class FlatDataSourceInitialSettings
	{
		/// <summary>The hierarchies on the rows, e.g. "[Item].[Nation], [Item].[Date]".</summary>
		public string Rows { get; set; }

		/// <summary>The hierarchies on the columns.</summary>
		public string Columns { get; set; }

		/// <summary>The measures shown, e.g. "[Measures].[Budget]".</summary>
		public string Measures { get; set; }
	}
}
