// Stand-in for the vendor control library (not its code): the handler of a day view's AfterTimeSlotSelectionChanged event.
namespace Infragistics.Win.UltraWinSchedule
{
	public delegate void AfterTimeSlotSelectionChangedEventHandler(object sender, System.EventArgs e);
}
