// Stand-in for the vendor control library (not its code): when the ribbon shows its tab item area.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum TabItemAreaDisplayStyle
	{
		Default,
		AlwaysShow,
		AutoHide,
	}
}
