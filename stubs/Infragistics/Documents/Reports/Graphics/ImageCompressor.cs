// Stand-in for the vendor control library (not its code): how report images are compressed.
namespace Infragistics.Documents.Reports.Graphics
{
	public enum ImageCompressor
	{
		Flate,
		JPEG
	}
}
