// Stand-in for the vendor control library (not its code): the look of an Office navigation bar.
namespace Infragistics.Win.UltraWinOfficeNavBar
{
	public enum NavBarStyle
	{
		Default,
		Office2003,
		Office2007,
		Office2010,
		Office2013,
	}
}
