// Stand-in for the vendor control library (not its code): the top location of a navigation bar.
namespace Infragistics.Win.Misc
{
	public class UltraNavigationBarRootLocation : UltraNavigationBarLocation
	{
	}
}
