// Stand-in for the vendor control library (not its code): where a tab can be dragged.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public enum MdiTabDragStyle
	{
		Default,
		None,
		WithinTabGroup,
		WithinAndAcrossTabGroups
	}
}
