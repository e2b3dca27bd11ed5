// Stand-in for the vendor control library (not its code): the image converters by name.
namespace Infragistics.Documents.Reports.Graphics
{
	public static class ImageConverters
	{
		public static ImageConverter RGB
		{
			get { return ImageConverter.RGB; }
		}

		public static ImageConverter Grayscale
		{
			get { return ImageConverter.Grayscale; }
		}
	}
}
