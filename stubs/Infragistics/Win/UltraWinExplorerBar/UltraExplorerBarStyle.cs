// Stand-in for the vendor control library (not its code): the arrangement of an explorer bar.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public enum UltraExplorerBarStyle
	{
		ExplorerBar,
		Listbar,
		Toolbox,
		OutlookNavigationPane,
		VisualStudio2005Toolbox
	}
}
