// Stand-in for the vendor control library (not its code): the element of a shown grid cell.
namespace Infragistics.Win.UltraWinGrid
{
	public class CellUIElement : UIElement
	{
		public CellUIElement(UIElement parent, UltraGridCell cell)
			: base(parent)
		{
			this.Cell = cell;
			this.PrimaryContext = cell;
		}

		public UltraGridCell Cell { get; private set; }

		public override Infragistics.Shared.ISelectableItem SelectableItem
		{
			get { return this.Cell; }
		}
	}
}
