// Stand-in for the vendor control library (not its code): the element where a tree's two scroll bars meet.
namespace Infragistics.Win.UltraWinTree
{
	public class ScrollbarIntersectionUIElement : UIElement
	{
		public ScrollbarIntersectionUIElement(UIElement parent)
			: base(parent)
		{
		}
	}
}
