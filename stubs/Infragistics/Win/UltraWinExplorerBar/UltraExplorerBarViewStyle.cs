// Stand-in for the vendor control library (not its code): the look of an explorer bar.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public enum UltraExplorerBarViewStyle
	{
		Default,
		Standard,
		XP,
		Office2000,
		Office2003,
		Office2007,
		OutlookExpress,
		Vista,
		Outlook,
		VisualStudio2005
	}
}
