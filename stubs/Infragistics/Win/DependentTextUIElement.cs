// Stand-in for the vendor control library (not its code): a text element whose text its owner supplies.
namespace Infragistics.Win
{
	public class DependentTextUIElement : TextUIElementBase
	{
		public DependentTextUIElement(UIElement parent)
			: base(parent)
		{
		}

		public string Text { get; set; }
	}
}
