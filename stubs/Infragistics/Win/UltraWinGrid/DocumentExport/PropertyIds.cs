// Stand-in for the vendor control library (not its code): ids of the document exporter properties in change notices.
namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public enum PropertyIds
	{
		AutoSize,
		FileBuffer,
		ImageCompressorType,
		ImageTransparentMapColor,
		Margins,
		TargetPaperOrientation,
		TargetPaperSize,
		UseFileBuffer
	}
}
