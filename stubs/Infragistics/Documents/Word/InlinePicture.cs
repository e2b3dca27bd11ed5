// Stand-in for the vendor control library (not its code): a picture in the text of a Word paragraph.
using System.Drawing;

namespace Infragistics.Documents.Word
{
	public class InlinePicture
	{
		internal InlinePicture(Image image)
		{
			this.Image = image;
		}

		public Image Image { get; private set; }
		/// <summary>In the writer's unit; empty for the image's own size.</summary>
		public SizeF Size { get; set; }
	}
}
