// Stand-in for the vendor control library (not its code): an editor showing values as formatted text.
namespace Infragistics.Win.FormattedLinkLabel
{
	public class FormattedLinkEditor : EmbeddableEditorBase
	{
		// The image as PNG bytes in base64, the form the markup's img data attribute carries.
		public static string EncodeImage(System.Drawing.Image image)
		{
			using (System.IO.MemoryStream stream = new System.IO.MemoryStream())
			{
				image.Save(stream, System.Drawing.Imaging.ImageFormat.Png);
				return System.Convert.ToBase64String(stream.ToArray());
			}
		}
	}
}
