// Stand-in for the vendor control library (not its code): when an Office navigation bar shows its overflow button.
namespace Infragistics.Win.UltraWinOfficeNavBar
{
	public enum OverflowVisibility
	{
		Default,
		Auto,
		Always,
		Never,
	}
}
