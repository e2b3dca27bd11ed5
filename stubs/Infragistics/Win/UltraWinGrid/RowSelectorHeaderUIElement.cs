// Stand-in for the vendor control library (not its code): the element of the header over a band's row selectors.
namespace Infragistics.Win.UltraWinGrid
{
	public class RowSelectorHeaderUIElement : UIElement
	{
		public RowSelectorHeaderUIElement(UIElement parent)
			: base(parent)
		{
		}
	}
}
