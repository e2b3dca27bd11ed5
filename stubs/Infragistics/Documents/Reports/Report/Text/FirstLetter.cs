// Stand-in for the vendor control library (not its code): a drop capital starting a text.
namespace Infragistics.Documents.Reports.Report.Text
{
	public class FirstLetter
	{
		public Style Style { get; set; }
		public Indents Indents { get; set; } = new Indents();
	}
}
