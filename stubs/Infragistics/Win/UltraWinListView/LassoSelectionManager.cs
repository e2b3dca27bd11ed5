// Stand-in for the vendor control library (not its code): selects items with a lasso (plain: no lasso is drawn).
namespace Infragistics.Win.UltraWinListView
{
	internal class LassoSelectionManager : Infragistics.Shared.ISelectableItem
	{
		bool Infragistics.Shared.ISelectableItem.IsDraggable
		{
			get { return false; }
		}

		bool Infragistics.Shared.ISelectableItem.IsSelectable
		{
			get { return false; }
		}

		bool Infragistics.Shared.ISelectableItem.IsSelected
		{
			get { return false; }
		}

		bool Infragistics.Shared.ISelectableItem.IsTabStop
		{
			get { return false; }
		}

		public UIElement GetSelectionRectElement(UIElement parent)
		{
			return null;
		}
	}
}
