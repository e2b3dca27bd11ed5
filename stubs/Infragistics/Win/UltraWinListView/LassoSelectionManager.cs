// Stand-in for the vendor control library (not its code): selects items with a lasso (plain: no lasso is drawn).
namespace Infragistics.Win.UltraWinListView
{
	internal class LassoSelectionManager : ISelectableItem
	{
		bool ISelectableItem.IsDraggable
		{
			get { return false; }
		}

		bool ISelectableItem.IsSelectable
		{
			get { return false; }
		}

		bool ISelectableItem.IsSelected
		{
			get { return false; }
		}

		bool ISelectableItem.IsTabStop
		{
			get { return false; }
		}

		public UIElement GetSelectionRectElement(UIElement parent)
		{
			return null;
		}
	}
}
