// Stand-in for the vendor control library (not its code): an image placed in a report.
namespace Infragistics.Documents.Reports.Graphics
{
	public class Image
	{
		public Image(System.Drawing.Image image, Color transparentColor)
		{
			this.Native = image;
			this.TransparentColor = transparentColor;
		}

		public System.Drawing.Image Native { get; private set; }
		public Color TransparentColor { get; private set; }
		public ImagePreferences Preferences { get; } = new ImagePreferences();
		public Infragistics.Documents.Reports.Utils.FileBuffer FileBuffer { get; private set; }

		/// <summary>Keeps the image with the report's file buffer; here the image stays in memory.</summary>
		public void Attach(Infragistics.Documents.Reports.Utils.FileBuffer fileBuffer)
		{
			this.FileBuffer = fileBuffer;
		}
	}
}
