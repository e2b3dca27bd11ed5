// Stand-in for the vendor control library (not its code): handler of the OwnerDataError event.
namespace Infragistics.Win.UltraWinSchedule
{
	public delegate void OwnerDataErrorEventHandler(object sender, OwnerDataErrorEventArgs e);
}
