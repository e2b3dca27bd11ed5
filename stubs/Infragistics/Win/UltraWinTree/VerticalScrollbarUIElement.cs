// Stand-in for the vendor control library (not its code): the element of a tree's vertical scroll bar.
namespace Infragistics.Win.UltraWinTree
{
	public class VerticalScrollbarUIElement : Infragistics.Win.UltraWinScrollBar.ScrollBarUIElement
	{
		public VerticalScrollbarUIElement(UIElement parent)
			: base(parent, System.Windows.Forms.Orientation.Vertical)
		{
		}
	}
}
