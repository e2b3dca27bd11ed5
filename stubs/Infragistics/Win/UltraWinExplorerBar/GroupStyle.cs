// Stand-in for the vendor control library (not its code): what an explorer bar group shows.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public enum GroupStyle
	{
		Default,
		SmallImagesWithText,
		LargeImagesWithText,
		LargeImagesOnly,
		LargeImages,
		OutlookNavigatorControlContainer,
		ControlContainer,
		Office2007,
		SlimHeader,
		Outlook,
		ListBar,
	}
}
