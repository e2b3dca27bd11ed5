// Stand-in for the vendor control library (not its code): the settings of a print preview (its zoom).
namespace Infragistics.Win.Printing
{
	public class PrintPreviewSettings
	{
		/// <summary>The zoom factor (1 is 100%).</summary>
		public double Zoom { get; set; } = 1;
	}
}
