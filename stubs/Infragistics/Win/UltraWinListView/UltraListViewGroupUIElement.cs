// Stand-in for the vendor control library (not its code): the element of one list view group.
namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewGroupUIElement : UIElement
	{
		public UltraListViewGroupUIElement(UIElement parent, UltraListViewGroup group) : base(parent)
		{
			this.Group = group;
			this.PrimaryContext = group;
		}

		public UltraListViewGroup Group { get; private set; }
	}
}
