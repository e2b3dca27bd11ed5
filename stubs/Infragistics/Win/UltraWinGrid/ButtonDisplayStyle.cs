// Stand-in for the vendor control library (not its code): when cell buttons show.
namespace Infragistics.Win.UltraWinGrid
{
	public enum ButtonDisplayStyle
	{
		Default,
		Always,
		OnMouseEnter,
		OnCellActivate,
		OnRowActivate,
	}
}
