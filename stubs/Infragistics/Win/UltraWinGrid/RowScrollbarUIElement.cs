// Stand-in for the vendor control library (not its code): the element of a grid's vertical scroll bar (the stand-in grid's element tree holds none).
namespace Infragistics.Win.UltraWinGrid
{
	public class RowScrollbarUIElement : UIElement
	{
		public RowScrollbarUIElement(UIElement parent) : base(parent)
		{
		}
	}
}
