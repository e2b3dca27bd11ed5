// Stand-in for the vendor control library (not its code): the image compressors by name.
namespace Infragistics.Documents.Reports.Graphics
{
	public static class ImageCompressors
	{
		public static ImageCompressor Flate
		{
			get { return ImageCompressor.Flate; }
		}

		public static ImageCompressor JPEG
		{
			get { return ImageCompressor.JPEG; }
		}
	}
}
