// Stand-in for the vendor control library (not its code): where an Office navigation bar's items sit along the bar.
namespace Infragistics.Win.UltraWinOfficeNavBar
{
	public enum Alignment
	{
		Default,
		Near,
		Center,
		Far,
	}
}
