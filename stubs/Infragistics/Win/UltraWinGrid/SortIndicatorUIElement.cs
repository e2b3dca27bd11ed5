// Stand-in for the vendor control library (not its code): the sort indicator in a column header.
namespace Infragistics.Win.UltraWinGrid
{
	public class SortIndicatorUIElement : UIElement
	{
		public SortIndicatorUIElement(UIElement parent, UltraGridColumn column)
			: base(parent)
		{
			this.Column = column;
			this.PrimaryContext = column;
		}

		public UltraGridColumn Column { get; private set; }
	}
}
