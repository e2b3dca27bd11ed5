// Stand-in for the vendor control library (not its code): how a report image is stored.
namespace Infragistics.Documents.Reports.Graphics
{
	public class ImagePreferences
	{
		public ImageCompressor Compressor { get; set; }

		public ImageConverter Converter { get; set; }
	}
}
