// Stand-in for the vendor control library (not its code): the letters heading the groups of an index.
namespace Infragistics.Documents.Reports.Report
{
	public class IndexAlphabet
	{
		public AlphabetAlignment Alignment { get; set; }
		public Text.Style Style { get; set; }
		public Indents Indents { get; set; } = new Indents();
	}
}
