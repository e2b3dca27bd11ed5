// Stand-in for the vendor control library (not its code): whether a tool shows its image, its text or both.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum ToolDisplayStyle
	{
		Default,
		ImageOnlyOnToolbars,
		TextOnlyAlways,
		TextOnlyInMenus,
		// 270's VB sample sets 4 where its C# twin 351 names ImageAndText.
		ImageAndText,
	}
}
