// Stand-in for the vendor control library (not its code): the element of a cell in the grid's filter row.
namespace Infragistics.Win.UltraWinGrid
{
	public class FilterCellUIElement : UIElement
	{
		public FilterCellUIElement(UIElement parent, UltraGridCell cell) : base(parent)
		{
			this.Cell = cell;
		}

		public UltraGridCell Cell { get; private set; }
	}
}
