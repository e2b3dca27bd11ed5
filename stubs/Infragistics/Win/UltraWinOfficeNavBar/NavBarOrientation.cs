// Stand-in for the vendor control library (not its code): the direction an Office navigation bar lays its items out in.
namespace Infragistics.Win.UltraWinOfficeNavBar
{
	public enum NavBarOrientation
	{
		Default,
		Horizontal,
		Vertical,
	}
}
