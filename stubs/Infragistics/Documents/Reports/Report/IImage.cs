// Stand-in for the vendor control library (not its code): an image placed in a report.
namespace Infragistics.Documents.Reports.Report
{
	public interface IImage
	{
		/// <summary>The colour (#RRGGBB) shown as transparent.</summary>
		Width Width { get; set; }
		Height Height { get; set; }
		Margins Margins { get; set; }
		bool KeepRatio { get; set; }
		void SetTransparentColor(string color);
	}
}
