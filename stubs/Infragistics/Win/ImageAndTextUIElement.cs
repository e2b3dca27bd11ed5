// Stand-in for the vendor control library (not its code): an element showing an image and a text (its text element inside).
namespace Infragistics.Win
{
	public class ImageAndTextUIElement : UIElement
	{
		public ImageAndTextUIElement(UIElement parent)
			: base(parent)
		{
		}

		public string Text { get; set; }

		/// <summary>A text element filling the element; the control's creation filter is asked before and after.</summary>
		protected override void PositionChildElements()
		{
			IUIElementCreationFilter filter = Misc.UltraLabelUIElement.CreationFilterOf(this);
			if (filter != null && filter.BeforeCreateChildElements(this))
				return;
			this.ChildElements.Clear();
			TextUIElement text = new TextUIElement(this, this.Text);
			text.Rect = this.Rect;
			this.ChildElements.Add(text);
			if (filter != null)
				filter.AfterCreateChildElements(this);
		}
	}
}
