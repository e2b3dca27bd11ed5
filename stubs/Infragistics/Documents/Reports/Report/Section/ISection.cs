// Stand-in for the vendor control library (not its code): a section of a report: pages of one size.
namespace Infragistics.Documents.Reports.Report.Section
{
	public interface ISection
	{
		/// <summary>The report the section belongs to.</summary>
		Report Parent { get; }
		PageSize PageSize { get; set; }
		Margins PageMargins { get; }

		Band.IBand AddBand();
	}
}
