// Stand-in for the vendor control library (not its code): the look of one level of an index.
namespace Infragistics.Documents.Reports.Report.Index
{
	public interface IIndexLevel
	{
		Indents Indents { get; set; }
		Text.Style Style { get; set; }
	}
}
