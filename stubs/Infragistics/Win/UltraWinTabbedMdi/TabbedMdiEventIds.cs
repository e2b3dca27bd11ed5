// Stand-in for the vendor control library (not its code): the events of the tabbed MDI manager.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public enum TabbedMdiEventIds
	{
		InitializeContextMenu,
		InitializeTab,
		InitializeTabGroup,
		RestoreTab,
		StoreTab,
		TabClosing,
		TabClosed,
		TabDragging,
		TabDropped,
		TabDragOver,
		TabGroupResizing,
		TabGroupResized,
		TabGroupScrolling,
		TabGroupScrolled,
		TabSelecting,
		TabSelected,
		TabDisplaying,
		TabDisplayed,
		TabMoving,
		TabMoved,
		SplitterDragging,
		SplitterDragged,
		TabActivated,
		PropertyChanged,
	}
}
