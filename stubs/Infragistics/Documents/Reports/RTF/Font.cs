// Stand-in for the vendor control library (not its code): an entry of an RTF font table.
namespace Infragistics.Documents.Reports.RTF
{
	public class Font
	{
		public string Name { get; set; }
	}
}
