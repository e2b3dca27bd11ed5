// Stand-in for the vendor control library (not its code): the element covering a label: an image-and-text element inside its borders.
namespace Infragistics.Win.Misc
{
	public class UltraLabelUIElement : ControlUIElementBase
	{
		public UltraLabelUIElement(UltraLabel label)
			: base(label, label, false)
		{
		}

		/// <summary>The creation filter of the label the element belongs to (null when none).</summary>
		internal static IUIElementCreationFilter CreationFilterOf(UIElement element)
		{
			UltraLabel label = element.Control as UltraLabel;
			return label == null ? null : label.CreationFilter;
		}

		/// <summary>An image-and-text element with the label's text; the label's creation filter is asked before and after.</summary>
		protected override void PositionChildElements()
		{
			IUIElementCreationFilter filter = CreationFilterOf(this);
			if (filter != null && filter.BeforeCreateChildElements(this))
				return;
			this.ChildElements.Clear();
			ImageAndTextUIElement imageAndText = new ImageAndTextUIElement(this) { Text = this.Control.Text };
			imageAndText.Rect = System.Drawing.Rectangle.Inflate(this.Rect, -2, -2);
			this.ChildElements.Add(imageAndText);
			if (filter != null)
				filter.AfterCreateChildElements(this);
		}
	}
}
