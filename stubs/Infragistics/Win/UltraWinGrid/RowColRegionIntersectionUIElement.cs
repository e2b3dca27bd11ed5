// Stand-in for the vendor control library (not its code): the element of the area where a row scroll region and a column scroll region meet (the grid's data area).
namespace Infragistics.Win.UltraWinGrid
{
	public class RowColRegionIntersectionUIElement : UIElement
	{
		public RowColRegionIntersectionUIElement(UIElement parent)
			: base(parent)
		{
		}
	}
}
