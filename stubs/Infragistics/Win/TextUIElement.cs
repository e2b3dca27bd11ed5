// Stand-in for the vendor control library (not its code): an element that shows a text.
namespace Infragistics.Win
{
	public class TextUIElement : UIElement
	{
		public TextUIElement(UIElement parent, string text)
			: base(parent)
		{
			this.Text = text;
		}

		public string Text { get; set; }
	}
}
