// Stand-in for the vendor control library (not its code): a control whose items the selection strategies select.
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;

namespace Infragistics.Shared
{
	public interface ISelectionManager
	{
		bool ActivateItem(ISelectableItem item);
		/// <summary>Selects the item (after clearing the selection when asked); false when the item is not selected.</summary>
		bool SelectItem(ISelectableItem item, bool clearExistingSelection);
		bool UnselectItem(ISelectableItem item, bool clearExistingSelection);
		bool SelectRange(ISelectableItem item, bool clearExistingSelection);
		bool UnselectRange(ISelectableItem item, bool clearExistingSelection);
		void SetPivotItem(ISelectableItem item, bool isRangeSelect);
		ISelectableItem GetPivotItem(ISelectableItem item);
		void OnMouseUp(ref MouseMessageInfo msginfo);
		bool IsMaxSelectedItemsExceeded(ISelectableItem item);
		void ClearInitialSelection();
		void SetInitialSelection(ISelectableItem item);
		ISelectionStrategy GetSelectionStrategy(ISelectableItem item);
		bool IsItemSelectableWithCurrentSelection(ISelectableItem item);
		Control GetControl();
		ISelectableItem ItemNearestPoint(Point point, ISelectableItem item);
		void DoDragScrollVertical(int timerInterval);
		void DoDragScrollHorizontal(int timerInterval);
		bool DoesDragNeedScrollVertical(Point mouseLoc, ref int timerInterval);
		bool DoesDragNeedScrollHorizontal(Point mouseLoc, ref int timerInterval);
		void EnterSnakingMode(ISelectableItem item);
		void TranslateItem(ref ISelectableItem item);
		bool OnDragStart(ISelectableItem item, Point mousePosition);
		void OnDragMove(ref MouseMessageInfo msginfo);
		void OnDragEnd(bool cancelled);
	}
}
