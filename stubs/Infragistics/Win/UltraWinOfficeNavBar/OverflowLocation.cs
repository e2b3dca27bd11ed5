// Stand-in for the vendor control library (not its code): where an Office navigation bar's overflow button sits.
namespace Infragistics.Win.UltraWinOfficeNavBar
{
	public enum OverflowLocation
	{
		Default,
		Near,
		Far,
	}
}
