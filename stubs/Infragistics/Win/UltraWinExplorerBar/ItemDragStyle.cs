// Stand-in for the vendor control library (not its code): where items may be dragged.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public enum ItemDragStyle
	{
		Default,
		NotAllowed,
		WithinGroup,
		AllGroups
	}
}
