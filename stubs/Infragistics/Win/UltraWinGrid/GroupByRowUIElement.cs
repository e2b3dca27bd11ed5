// Stand-in for the vendor control library (not its code): the element of a group-by row.
namespace Infragistics.Win.UltraWinGrid
{
	public class GroupByRowUIElement : UIElement
	{
		public GroupByRowUIElement(UIElement parent, UltraGridRow row)
			: base(parent)
		{
			this.Row = row;
			this.PrimaryContext = row;
		}

		public UltraGridRow Row { get; private set; }
	}
}
