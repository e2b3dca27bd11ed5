// Stand-in for the vendor control library (not its code): a picture anchored in a Word paragraph.
using System.Drawing;

namespace Infragistics.Documents.Word
{
	public class AnchoredPicture
	{
		internal AnchoredPicture(Image image)
		{
			this.Image = image;
		}

		public Image Image { get; private set; }
		public Padding TextPadding { get; set; }
		public AnchorTextWrapping TextWrapping { get; set; }
		public AnchorHorizontalAlignment HorizontalAlignment { get; set; }
		public AnchorVerticalAlignment VerticalAlignment { get; set; }
	}
}
