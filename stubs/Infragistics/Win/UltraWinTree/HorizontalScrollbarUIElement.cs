// Stand-in for the vendor control library (not its code): the element of a tree's horizontal scroll bar.
namespace Infragistics.Win.UltraWinTree
{
	public class HorizontalScrollbarUIElement : UIElement
	{
		public HorizontalScrollbarUIElement(UIElement parent)
			: base(parent)
		{
		}
	}
}
