// Stand-in for the vendor control library (not its code): an editor showing a value as an image.
namespace Infragistics.Win
{
	public class EmbeddableImageRenderer : EmbeddableEditorBase
	{
		public ScaleImage ScaleImage { get; set; }

		/// <summary>The image held in the bytes (an image file's bytes); the stream it was read from and whether that worked are handed back.</summary>
		public static System.Drawing.Image GetImage(byte[] data, System.Drawing.Color transparentColor, ref System.IO.Stream stream, ref bool success)
		{
			success = false;
			if (data == null || data.Length == 0)
				return null;
			stream = new System.IO.MemoryStream(data);
			System.Drawing.Image image = System.Drawing.Image.FromStream(stream);
			if (!transparentColor.IsEmpty && transparentColor != System.Drawing.Color.Transparent && image is System.Drawing.Bitmap)
				((System.Drawing.Bitmap)image).MakeTransparent(transparentColor);
			success = true;
			return image;
		}
		public bool MaintainAspectRatio { get; set; } = true;
	}
}
