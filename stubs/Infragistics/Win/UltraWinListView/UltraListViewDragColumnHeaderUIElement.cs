// Stand-in for the vendor control library (not its code): the header that follows the mouse while a column is dragged.
namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewDragColumnHeaderUIElement : UltraListViewColumnHeaderUIElement
	{
		public UltraListViewDragColumnHeaderUIElement(UIElement parent, UltraListViewColumnBase column) : base(parent, column)
		{
		}
	}
}
