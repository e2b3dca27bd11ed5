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

		/// <summary>An image read from a file (read through the managed file API, so the path may use either separator).</summary>
		public Image(string fileName)
			: this(System.Drawing.Image.FromStream(new System.IO.MemoryStream(System.IO.File.ReadAllBytes(fileName))), null)
		{
		}

		public System.Drawing.Image Native { get; private set; }

		/// <summary>The width in pixels.</summary>
		public int Width
		{
			get { return this.Native.Width; }
		}

		/// <summary>The height in pixels.</summary>
		public int Height
		{
			get { return this.Native.Height; }
		}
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
