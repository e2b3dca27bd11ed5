// Stand-in for the vendor control library (not its code): the look of the tabs of a tab strip.
namespace Infragistics.Win.UltraWinTabs
{
	public enum TabStyle
	{
		Default,
		Flat,
		PropertyPage,
		PropertyPageFlat,
		PropertyPageSelected,
		StateButtons,
		VisualStudio,
		VisualStudio2005,
		Office2003,
		Office2007Ribbon,
		Office2003Ribbon,
		Office2010,
	}
}
