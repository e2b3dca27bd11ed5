// Stand-in for the vendor control library (not its code): a metafile placed in a report.
namespace Infragistics.Documents.Reports.Report
{
	public interface IMetafile
	{
		Background Background { get; set; }
		Borders Borders { get; set; }
		Margins Margins { get; set; }
		Paddings Paddings { get; set; }
		Width Width { get; set; }
		Height Height { get; set; }
	}
}
