// Stand-in for the vendor control library (not its code): how tab scroll arrows look.
namespace Infragistics.Win.UltraWinTabs
{
	public enum ScrollArrowStyle
	{
		Default,
		Standard,
		VisualStudio,
		WindowsXP
	}
}
