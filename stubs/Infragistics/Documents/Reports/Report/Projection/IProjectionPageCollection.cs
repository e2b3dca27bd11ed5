// Stand-in for the vendor control library (not its code): the laid out pages of a report.
namespace Infragistics.Documents.Reports.Report.Projection
{
	public interface IProjectionPageCollection : System.Collections.Generic.IEnumerable<IProjectionPage>
	{
		int Count { get; }
		IProjectionPage this[int index] { get; }
	}
}
