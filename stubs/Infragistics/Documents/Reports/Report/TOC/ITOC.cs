// Stand-in for the vendor control library (not its code): a table of contents.
namespace Infragistics.Documents.Reports.Report.TOC
{
	public interface ITOC
	{
		ILevel AddLevel();
	}
}
