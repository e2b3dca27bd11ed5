// Stand-in for the vendor control library (not its code): whether a tool shows its image, its text or both.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum ToolDisplayStyle
	{
		Default,
		ImageAndText,
		TextOnlyAlways,
		TextOnlyInMenus,
		ImageOnlyOnToolbars,
	}
}
