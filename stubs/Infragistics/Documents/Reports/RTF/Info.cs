// Stand-in for the vendor control library (not its code): the document information of an RTF file.
namespace Infragistics.Documents.Reports.RTF
{
	public class Info
	{
		public string Title { get; set; }
		public string Author { get; set; }
	}
}
