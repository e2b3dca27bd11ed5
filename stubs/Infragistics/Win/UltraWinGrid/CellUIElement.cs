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

		/// <summary>A cell's element also gives its column and its row as contexts.</summary>
		internal override object GetOwnContext(System.Type type)
		{
			return base.GetOwnContext(type) ?? (type.IsInstanceOfType(this.Cell.Column) ? (object)this.Cell.Column : type.IsInstanceOfType(this.Cell.Row) ? this.Cell.Row : null);
		}
	}
}
