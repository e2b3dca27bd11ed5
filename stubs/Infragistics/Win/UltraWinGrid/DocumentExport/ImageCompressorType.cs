// Stand-in for the vendor control library (not its code): how images in an exported report are compressed.
namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public enum ImageCompressorType
	{
		Flate
	}
}
