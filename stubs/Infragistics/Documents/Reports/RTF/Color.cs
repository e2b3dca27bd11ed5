// Stand-in for the vendor control library (not its code): an entry of an RTF colour table.
namespace Infragistics.Documents.Reports.RTF
{
	public class Color
	{
		public byte R { get; set; }
		public byte G { get; set; }
		public byte B { get; set; }
	}
}
