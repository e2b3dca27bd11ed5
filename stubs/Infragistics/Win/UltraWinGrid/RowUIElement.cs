// Stand-in for the vendor control library (not its code): the element of a shown grid row.
namespace Infragistics.Win.UltraWinGrid
{
	public class RowUIElement : UIElement
	{
		public RowUIElement(UIElement parent, UltraGridRow row)
			: base(parent)
		{
			this.Row = row;
			this.PrimaryContext = row;
		}

		public UltraGridRow Row { get; private set; }
	}
}
