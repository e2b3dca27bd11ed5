// Stand-in for the vendor control library (not its code): which side of a tab its close button sits on.
namespace Infragistics.Win.UltraWinTabs
{
	public enum TabCloseButtonAlignment
	{
		Default,
		AfterContent,
		BeforeContent
	}
}
