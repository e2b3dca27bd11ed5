// Stand-in for the vendor control library (not its code): handler of a schedule view's BeforeScroll event.
namespace Infragistics.Win.UltraWinSchedule
{
	public delegate void BeforeScrollEventHandler(object sender, BeforeScrollEventArgs e);
}
