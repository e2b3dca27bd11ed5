// Stand-in for the vendor control library (not its code): an element that shows an image in its rectangle.
namespace Infragistics.Win
{
	public class ImageUIElement : UIElement
	{
		public ImageUIElement(UIElement parent, System.Drawing.Image image)
			: base(parent)
		{
			this.Image = image;
		}

		public System.Drawing.Image Image { get; set; }

		/// <summary>The image, scaled to the element's rectangle.</summary>
		protected override void DrawForeground(ref UIElementDrawParams drawParams)
		{
			if (this.Image != null && drawParams.Graphics != null)
				drawParams.Graphics.DrawImage(this.Image, this.Rect);
		}
	}
}
