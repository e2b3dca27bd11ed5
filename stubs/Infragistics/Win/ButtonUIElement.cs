// Stand-in for the vendor control library (not its code): a push button element with a text.
namespace Infragistics.Win
{
	public class ButtonUIElement : ButtonWithTextUIElementBase
	{
		public Appearance Appearance { get; set; }
		public ButtonUIElement(UIElement parent)
			: base(parent)
		{
		}
	}
}
