// Stand-in for the vendor control library (not its code): owner of a navigation bar's settings objects.
namespace Infragistics.Win.Misc.UltraWinNavigationBar
{
	public interface ISubObjectOwner
	{
		UltraNavigationBar Control { get; }
	}
}
