// Stand-in for the vendor control library (not its code): a space taking up what is left of a page.
namespace Infragistics.Documents.Reports.Report
{
	public interface IStretcher
	{
		Height Height { get; set; }
	}
}
