// Stand-in for the vendor control library (not its code): the direction an Office navigation bar item's text is drawn in.
namespace Infragistics.Win.UltraWinOfficeNavBar
{
	public enum TextOrientation
	{
		Default,
		Horizontal,
		Vertical,
	}
}
