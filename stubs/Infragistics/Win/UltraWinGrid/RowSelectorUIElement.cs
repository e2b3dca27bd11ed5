// Stand-in for the vendor control library (not its code): the element of a row's selector.
namespace Infragistics.Win.UltraWinGrid
{
	public class RowSelectorUIElement : UIElement
	{
		public RowSelectorUIElement(UIElement parent)
			: base(parent)
		{
		}
	}
}
