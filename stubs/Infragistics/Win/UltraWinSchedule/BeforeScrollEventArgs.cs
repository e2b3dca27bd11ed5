// Stand-in for the vendor control library (not its code): the data of a schedule view's BeforeScroll event (cancelable).
namespace Infragistics.Win.UltraWinSchedule
{
	public class BeforeScrollEventArgs : System.ComponentModel.CancelEventArgs
	{
		public BeforeScrollEventArgs(System.DateTime newFirstVisibleDay)
		{
			this.NewFirstVisibleDay = newFirstVisibleDay;
		}

		/// <summary>The day that will be shown first after the scroll.</summary>
		public System.DateTime NewFirstVisibleDay { get; private set; }
	}
}
