// Stand-in for the vendor control library (not its code): handler of a schedule view's AfterScroll event.
namespace Infragistics.Win.UltraWinSchedule
{
	public delegate void AfterScrollEventHandler(object sender, AfterScrollEventArgs e);
}
