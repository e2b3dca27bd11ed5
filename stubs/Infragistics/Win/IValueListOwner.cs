// Stand-in for the vendor control library (not its code): the owner a value list drops down for (control, look, and the list's notices).
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
	public interface IValueListOwner
	{
		Control Control { get; }
		EmbeddableElementDisplayStyle DisplayStyle { get; }
		Control EditControl { get; }
		ImageList ImageList { get; }
		bool IsDropDownList { get; }
		void OnCloseUp();
		void OnListGotFocus();
		void OnSelectedItemChanged();
		void OnSelectionChangeCommitted();
		void ResolveValueListAppearance(ref AppearanceData appData, AppearancePropFlags requestedProps);
		UltraWinScrollBar.ScrollBarLook ScrollBarLook { get; }
		UltraWinScrollBar.ScrollBarViewStyle ScrollBarViewStyle { get; }
		Size SizeOfImages { get; }
		IUltraControl UltraControl { get; }
		ValueListsCollection ValueLists { get; }
	}
}
