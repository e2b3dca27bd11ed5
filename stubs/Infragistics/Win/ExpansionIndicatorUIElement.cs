// Stand-in for the vendor control library (not its code): the plus/minus button that expands a row.
namespace Infragistics.Win
{
	public class ExpansionIndicatorUIElement : UIElement
	{
		public ExpansionIndicatorUIElement(UIElement parent)
			: base(parent)
		{
		}
	}
}
