// Stand-in for the vendor control library (not its code): handler of the OwnerDataInitialized event.
namespace Infragistics.Win.UltraWinSchedule
{
	public delegate void OwnerDataInitializedEventHandler(object sender, OwnerDataInitializedEventArgs e);
}
