// Stand-in for the vendor control library (not its code): an index of the targets of a report.
namespace Infragistics.Documents.Reports.Report.Index
{
	public interface IIndex
	{
		IndexAlphabet Alphabet { get; }
		IIndexLevel AddLevel();
	}
}
