// Stand-in for the vendor control library (not its code): how the quick access toolbar was changed.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum QuickAccessToolbarChangeType
	{
		ToolAdded,
		ToolRemoved,
		LocationChanged,
	}
}
